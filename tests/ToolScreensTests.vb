Imports System.Drawing.Printing

''' <summary>Accounting, Appointments, the table XML maker, Search and the text editor, as Form1 opens them.</summary>
Public Class ToolScreensTests

    ' Writes a file under My Documents, making its folder.
    Private Sub Put(ByVal name As String, ByVal text As String, Optional ByVal utf16 As Boolean = False)
        ' GetDirectoryName gives the folder even for nested names like find/sub/memo.txt.
        ' CreateDirectory makes every missing parent and leaves existing folders alone.
        Directory.CreateDirectory(Path.GetDirectoryName(Ui.Docs & "/" & name))
        ' New UTF8Encoding writes no byte order mark, while Encoding.Unicode writes UTF-16 with
        ' one. SearchFolder uses both, so the files opened by id come in either encoding.
        File.WriteAllText(Ui.Docs & "/" & name, text, If(utf16, System.Text.Encoding.Unicode, New System.Text.UTF8Encoding))
    End Sub

    <Fact>
    Public Sub AccountingWritesSavesAndLoadsRecords()
        Ui.Run(Sub()
                   ' "acc" and "ledger" are the folder and file name. The saved files are read
                   ' back below from Docs/acc/ledger.xml and ledger.xaml.
                   Dim f = Ui.Start("acc", "ledger")
                   Ui.Launch(f.Button10)
                   Dim a = Ui.Forms.Form9
                   a.TextBox1.Text = "Ann"
                   ' The owner typed here must come back as the file's Owner element and again in
                   ' TextBox1 after loading.
                   Ui.Click(a.Button1)
                   a.CheckBox3.Checked = True
                   ' The first record is a deposit of 50 with balance 50. TextBox5, the
                   ' withdrawal, stays empty and loads back as "0".
                   a.TextBox2.Text = "1 May" : a.ComboBox1.SelectedItem = "Deposit" : a.TextBox3.Text = "Bob" : a.TextBox4.Text = "50" : a.TextBox9.Text = "50"
                   Ui.Click(a.Button2)
                   ' The second record changes only the date, a withdrawal of 20 and the balance
                   ' of 30; the other fields carry over from the first.
                   a.TextBox2.Text = "2 May" : a.TextBox5.Text = "20" : a.TextBox9.Text = "30"
                   Ui.Click(a.Button2)
                   ' After Button3, TextBox6 must show 2, the number of records written.
                   Ui.Click(a.Button3)
                   Assert.Equal("2", a.TextBox6.Text)
                   ' Save writes the XML file and a .xaml file beside it, and the .xaml must hold
                   ' one List element per record.
                   Ui.Click(f.SaveToolStripMenuItem)
                   Dim x = XElement.Load(Ui.Docs & "/acc/ledger.xml")
                   Assert.Equal({"Accounting", "Ann", "2", "2"}, {x.<Type>.Value, x.<Owner>.Value, x.<Counter>.<Count>.Value, CStr(x.<Transaction>.Count)})
                   Assert.Equal(2, XElement.Load(Ui.Docs & "/acc/ledger.xaml").Elements.Count(Function(e) e.Name.LocalName = "List"))

                   ' Closing and reopening the window checks that the loaded values come from the
                   ' saved file, not from fields left in the open window.
                   a.Close()
                   a = Ui.Forms.Form9
                   Ui.Launch(f.Button10)
                   ' TextBox6 takes the id of the record that Button4 loads.
                   a.TextBox6.Text = "1"
                   Ui.Click(a.Button4)
                   Assert.Equal({"1 May", "Deposit", "Bob", "50", "0", "50", "Ann"}, {a.TextBox2.Text, CStr(a.ComboBox1.SelectedItem), a.TextBox3.Text, a.TextBox4.Text, a.TextBox5.Text, a.TextBox9.Text, a.TextBox1.Text})
                   ' Label7 reports the record count read from the file.
                   Assert.Equal("There are 2 record(s) in the XML file", a.Label7.Text)
                   Assert.Empty(Ui.Messages)
                   ' With TextBox6 empty, Button2 must refuse to write and show the values message
                   ' instead.
                   a.TextBox6.Text = ""
                   Ui.Click(a.Button2)
                   Assert.Equal({"Please insert the needed values"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AccountingCalculateAddsAndRemovesAndAsksForAnEmptyAmount()
        Ui.Run(Sub()
                   Dim f = Ui.Start("acc", "ledger")
                   Ui.Launch(f.Button10)
                   Dim a = Ui.Forms.Form9
                   a.TextBox9.Text = "100" : a.TextBox4.Text = "50" : a.TextBox5.Text = "20"
                   ' Button7 computes balance plus deposit minus withdrawal: 100 + 50 − 20 = 130.
                   Ui.Click(a.Button7)
                   Assert.Equal("130", a.TextBox9.Text)
                   a.TextBox4.Text = ""
                   Ui.Click(a.Button7)
                   ' An empty deposit gives the message and must leave the balance at 130.
                   Assert.Equal({"Please insert the needed values"}, Ui.Messages)
                   Assert.Equal("130", a.TextBox9.Text)
                   ' A deposit with no withdrawal leaves the balance as it was, so pressing again
                   ' once both are filled adds the deposit once.
                   a.TextBox4.Text = "50" : a.TextBox5.Text = ""
                   Ui.Click(a.Button7)
                   Assert.Equal("130", a.TextBox9.Text)
                   a.TextBox5.Text = "20"
                   Ui.Click(a.Button7)
                   ' Both fields are now filled: 130 + 50 − 20 = 160.
                   Assert.Equal("160", a.TextBox9.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AccountingMakesTableXmlFromTheSavedFile()
        Ui.Run(Sub()
                   Dim f = Ui.Start("acct", "book")
                   ' Builds two Transaction elements whose six fields each carry id k + 1. The
                   ' first record's fields get id 1 and the second's id 2, the layout of a saved
                   ' ledger.
                   Dim tx = {"1 May|Deposit|Bob|50|0|50", "2 May|Withdraw|Cy|0|20|30"}.Select(Function(r, k) New XElement("Transaction",
                       r.Split("|"c).Select(Function(v, j) New XElement({"Dat", "Type", "Person", "Add", "Remove", "Balance"}(j), New XAttribute("id", k + 1), v))))
                   ' Counter's 2 matches the two Transaction elements.
                   Put("acct/book.xml", <Account><Type>Accounting</Type><Owner>Ann</Owner><%= tx %><Counter><Count>2</Count></Counter></Account>.ToString)
                   Ui.Launch(f.Button10)
                   ' CheckBox1 is set explicitly before each button, unchecked for Button6 here
                   ' and checked for Button5 below, so neither step relies on its starting state.
                   Ui.Forms.Form9.CheckBox1.Checked = False
                   Ui.Click(Ui.Forms.Form9.Button6)
                   Dim t = XElement.Parse(Ui.Forms.Form13.RichTextBox1.Text)
                   Assert.Equal({"Accounting", "Ann", "2"}, {t.<Type>.Value, t.<Owner>.Value, t.<Counter>.<Count>.Value})
                   ' In the table each Transaction carries its record id as an attribute, 1 and 2
                   ' here.
                   Assert.Equal({"1", "2"}, t.<Transaction>.Select(Function(e) e.@id))
                   Assert.Equal({"2 May", "Withdraw", "Cy", "0", "20", "30"}, t.<Transaction>(1).Elements.Select(Function(e) e.Value))
                   Assert.Empty(Ui.Messages)
                   ' Transcribe stops at the end written with a leading zero.
                   Dim a = Ui.Forms.Form9
                   ' Transcription copies the records after the start id up to the end id. Start 0
                   ' with end "02" must yield ids 1 and 2, so "02" has to count as the number 2.
                   a.CheckBox1.Checked = True : a.TextBox6.Text = "0" : a.TextBox8.Text = "02"
                   Ui.Click(a.Button5)
                   ' The editor holds several top-level elements, so the text is wrapped in an R
                   ' root before parsing.
                   Assert.Equal({"1", "2"}, XElement.Parse("<R>" & f.RichTextBox1.Text & "</R>").<Transaction>.<Dat>.Select(Function(e) e.@id))
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AppointmentsWritesSavesAndLoadsDays()
        Ui.Run(Sub()
                   Dim f = Ui.Start("apps", "may")
                   Ui.Launch(f.Button11)
                   Dim a = Ui.Forms.Form11
                   ' The month and year set with Button1 are saved in the file's Date header,
                   ' separate from the days.
                   a.ComboBox1.SelectedItem = "May" : a.TextBox1.Text = "2024"
                   Ui.Click(a.Button1)
                   a.CheckBox3.Checked = True
                   ' TextBox15 is the day's date. TextBox2 and TextBox3, then TextBox14 and
                   ' TextBox13, are two pairs of time and appointment.
                   a.TextBox15.Text = "1/5/24" : a.TextBox2.Text = "9:00" : a.TextBox3.Text = "Dentist" : a.TextBox14.Text = "17:00" : a.TextBox13.Text = "Gym"
                   Ui.Click(a.Button2)
                   ' The second day changes only the date and the first appointment; the rest
                   ' carries over.
                   a.TextBox15.Text = "2/5/24" : a.TextBox3.Text = "Bank"
                   Ui.Click(a.Button2)
                   Ui.Click(a.Button3)
                   Ui.Click(f.SaveToolStripMenuItem)
                   Dim x = XElement.Load(Ui.Docs & "/apps/may.xml")
                   Assert.Equal({"Appointments", "May", "2024", "2"}, {x.<Type>.Value, x.<Date>.<Month>.Value, x.<Date>.<Year>.Value, x.<Counter>.<Count>.Value})
                   ' Each day's Date carries its record id as an attribute.
                   Assert.Equal({"1", "2"}, x.<Day>.<Date>.Select(Function(e) e.@id))
                   Assert.Equal(2, XElement.Load(Ui.Docs & "/apps/may.xaml").Elements.Count(Function(e) e.Name.LocalName = "List"))

                   a.Close()
                   a = Ui.Forms.Form11
                   Ui.Launch(f.Button11)
                   a.TextBox6.Text = "1"
                   ' Record 1 loads back with both pairs, plus the month and year from the header.
                   Ui.Click(a.Button4)
                   Assert.Equal({"1/5/24", "9:00", "Dentist", "17:00", "Gym", "May", "2024"}, {a.TextBox15.Text, a.TextBox2.Text, a.TextBox3.Text, a.TextBox14.Text, a.TextBox13.Text, CStr(a.ComboBox1.SelectedItem), a.TextBox1.Text})
                   Assert.Equal("There are 2 record(s) in the XML file", a.Label7.Text)
                   Assert.Empty(Ui.Messages)
                   a.TextBox6.Text = ""
                   ' As in Accounting, an empty id makes Button2 ask for values instead of
                   ' writing.
                   Ui.Click(a.Button2)
                   Assert.Equal({"Please insert the needed values"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AppointmentsTranscribesTheDaysAfterTheIdUpToTheEnd()
        Ui.Run(Sub()
                   Dim f = Ui.Start("appt", "june")
                   ' Three days with ids 1 to 3, dates 1/6 to 3/6, and jobs named after their id.
                   Dim days = From i In {1, 2, 3} Select <Day><Date id=<%= i %>><%= i %>/6</Date><Entries><Tim1 id=<%= i %>>9:00</Tim1><App1 id=<%= i %>>Job <%= i %></App1></Entries></Day>
                   Put("appt/june.xml", <Appointments><Type>Appointments</Type><%= days %><Counter><Count>3</Count></Counter></Appointments>.ToString)
                   Ui.Launch(f.Button11)
                   Dim a = Ui.Forms.Form11
                   a.CheckBox3.Checked = True
                   ' Start 1 and end 3 copy the days after id 1 up to id 3, so days 2 and 3.
                   a.TextBox6.Text = "1" : a.TextBox8.Text = "3"
                   Ui.Click(a.Button5)
                   Dim x = XElement.Parse("<R>" & f.RichTextBox1.Text & "</R>")
                   Assert.Equal({"2:2/6", "3:3/6"}, x.<Day>.<Date>.Select(Function(e) e.@id & ":" & e.Value))
                   Assert.Equal({"Job 2", "Job 3"}, x.<Day>.<Entries>.<App1>.Select(Function(e) e.Value))
                   ' An end below the start copies nothing.
                   a.TextBox8.Text = "1"
                   ' With end 1 the range after id 1 is empty. The two days already in the editor
                   ' must stay.
                   Ui.Click(a.Button5)
                   Assert.Equal(2, XElement.Parse("<R>" & f.RichTextBox1.Text & "</R>").<Day>.Count)
                   Assert.Empty(Ui.Messages)
                   a.TextBox6.Text = "x"
                   ' A start that is not a number gives the range message.
                   Ui.Click(a.Button5)
                   Assert.Equal({"Choose a proper range."}, Ui.Messages)
               End Sub)
    End Sub

    ''' <summary>
    ''' A one-contact table used both as file content and as the expected text. Its Contact rows
    ''' give Form14 the Type "Contact" in the view test.
    ''' </summary>
    Private Const ContactsTable As String = "<Contacts><Type>Email Contacts</Type><Contact id=""1""><Name>Ann</Name></Contact></Contacts>"

    <Fact>
    Public Sub TableMakerSavesAndOpensATableXmlFile()
        Ui.Run(Sub()
                   Dim f = Ui.Start("tables", "people")
                   Ui.Click(f.TableXMLMakerReaderToolStripMenuItem)
                   Dim t = Ui.Forms.Form13
                   t.RichTextBox1.Text = ContactsTable
                   ' Save must write the text unchanged into tables/people.t.xml, named from the
                   ' main form's folder and file.
                   Ui.Click(t.SaveToolStripMenuItem)
                   Assert.Equal(ContactsTable, File.ReadAllText(Ui.Docs & "/tables/people.t.xml"))
                   Ui.Click(t.Button2)
                   Ui.Click(t.OpenToolStripMenuItem)
                   Assert.Equal(ContactsTable, t.RichTextBox1.Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TableMakerViewSetsTheTableRowForContactsAndSearchTables()
        Ui.Run(Sub()
                   Dim f = Ui.Start("views", "people")
                   Put("views/people.t.xml", ContactsTable)
                   Put("views/found.t.xml", "<search><Type>Search</Type><result id=""1""><Name>a.txt</Name></result></search>")
                   Put("views/week.t.xml", "<Timetable><Type>School Timetable</Type></Timetable>")
                   Ui.Click(f.TableXMLMakerReaderToolStripMenuItem)
                   Dim t = Ui.Forms.Form13
                   ' Button1 views the table named in TextBox3, which starts with the main form's
                   ' file name, people.
                   Ui.Click(t.Button1)
                   ' Type holds the name of the row element: Contact for contacts, result for
                   ' search tables.
                   Assert.Equal("Contact", Ui.Forms.Form14.Type)
                   t.TextBox3.Text = "found"
                   Ui.Click(t.Button1)
                   Assert.Equal("result", Ui.Forms.Form14.Type)
                   Assert.Empty(Ui.Messages)
                   t.TextBox3.Text = "week"
                   ' The timetable file loads, but its type is not supported, which gives the
                   ' first message. The missing file then gives the second.
                   Ui.Click(t.Button1)
                   t.TextBox3.Text = "missing"
                   Ui.Click(t.Button1)
                   Assert.Equal({"This file type is not yet supported by this function!!", "Loading of Document Failed!"}, Ui.Messages)
               End Sub)
    End Sub

    ' A folder holding one file of each kind Search finds, and a .png it passes over.
    Private Function SearchFolder() As String
        ' Deleting first keeps files from earlier runs out of the results, which the search test
        ' counts exactly.
        If Directory.Exists(Ui.Docs & "/find") Then Directory.Delete(Ui.Docs & "/find", True)
        ' The .xml and .t.xml files are written as UTF-16 and the others as UTF-8 without a mark.
        Put("find/note.xml", "<Note>hello xml</Note>", True)
        Put("find/list.t.xml", ContactsTable, True)
        Put("find/sub/memo.txt", "hello txt")
        Put("find/story.rtf", "{\rtf1\ansi hello rtf\par}")
        ' The empty .png is not among the four results the search test expects.
        Put("find/pic.png", "")
        ' GetFullPath gives an absolute folder to type into the search box.
        Return Path.GetFullPath(Ui.Docs & "/find")
    End Function

    <Fact>
    Public Sub SearchListsXmlTxtAndRtfFilesAsATable()
        Ui.Run(Sub()
                   Dim f = Ui.Start("x", "x")
                   Dim d = SearchFolder()
                   Ui.Click(f.SearchToolStripMenuItem)
                   Ui.Forms.Form18.TextBox1.Text = d
                   Ui.Click(Ui.Forms.Form18.Button1)
                   ' The results are read from XMLO/search.t.xml, and the same text must appear in
                   ' Form13 and be viewed in Form14.
                   Dim x = XElement.Load(Ui.Docs & "/XMLO/search.t.xml")
                   Assert.Equal("Search", x.<Type>.Value)
                   ' Names are sorted before comparing because directory enumeration order is not
                   ' fixed. memo.txt must be found inside the sub folder.
                   Assert.Equal({"list.t.xml", "memo.txt", "note.xml", "story.rtf"}, x.<result>.<Name>.Select(Function(e) e.Value).OrderBy(Function(n) n))
                   ' The ids must run 1 to 4 whatever the file names are.
                   Assert.Equal({"1", "2", "3", "4"}, x.<result>.Select(Function(e) e.@id))
                   Assert.Equal(x.ToString, Ui.Forms.Form13.RichTextBox1.Text)
                   Assert.Equal("result", Ui.Forms.Form14.Type)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchOpensEachKindOfFileById()
        Ui.Run(Sub()
                   Ui.Options(Xaml:="Unchecked")
                   Dim f = Ui.Forms.Form1
                   f.Show()
                   Dim d = SearchFolder()
                   ' The results file is written by the test, not by a search, so each id maps to
                   ' a known file: 1 note.xml, 2 list.t.xml, 3 sub/memo.txt, 4 story.rtf.
                   Dim results = {"note.xml", "list.t.xml", "sub/memo.txt", "story.rtf"}.Select(
                       Function(n, k) <result id=<%= k + 1 %>><Name><%= Path.GetFileName(n) %></Name><Directory><%= Path.GetDirectoryName(d & "/" & n) %></Directory><Extension><%= Path.GetExtension(n) %></Extension></result>)
                   File.WriteAllText(Ui.Docs & "/XMLO/search.t.xml", <search><Type>Search</Type><%= results %></search>.ToString)
                   Ui.Click(f.SearchToolStripMenuItem)
                   Dim s = Ui.Forms.Form18
                   s.TextBox2.Text = "1"
                   Ui.Click(s.Button2)
                   ' A .xml result opens in the main editor, with TextBox3 set to the name without
                   ' its extension.
                   Assert.Equal("<Note>hello xml</Note>", f.RichTextBox1.Text)
                   Assert.Equal("note", f.TextBox3.Text)
                   s.TextBox2.Text = "2"
                   Ui.Click(s.Button2)
                   ' A .t.xml result opens in the table maker rather than the main editor.
                   Assert.Equal(ContactsTable, Ui.Forms.Form13.RichTextBox1.Text)
                   s.TextBox2.Text = "3"
                   Ui.Click(s.Button2)
                   ' .txt and .rtf results both open in the text editor. For the rtf only its
                   ' plain text shows, trimmed of the trailing paragraph break.
                   Assert.Equal("hello txt", Ui.Forms.Form10.RichTextBox1.Text)
                   s.TextBox2.Text = "4"
                   Ui.Click(s.Button2)
                   Assert.Equal("hello rtf", Ui.Forms.Form10.RichTextBox1.Text.Trim)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TextEditorExportsAndImportsRtfTxtAndHtmlAndOpensTheBrowser()
        Ui.Run(Sub()
                   Dim f = Ui.Start("texts", "note")
                   Ui.Click(f.TextEditorToolStripMenuItem)
                   Dim t = Ui.Forms.Form10
                   t.RichTextBox1.Text = "rich words"
                   ' As the asserts below show, RtfToolStripMenuItem1, TxtToolStripMenuItem1 and
                   ' HtmlToolStripMenuItem export to note.rtf, note.txt and note.html.
                   ' RtfToolStripMenuItem, TxtToolStripMenuItem and HtmlToolStripMenuItem1 import
                   ' them back.
                   Ui.Click(t.RtfToolStripMenuItem1)
                   t.RichTextBox1.Text = "plain words"
                   Ui.Click(t.TxtToolStripMenuItem1)
                   t.RichTextBox2.Text = "<html><body><p>Hi</p></body></html>"
                   Ui.Click(t.HtmlToolStripMenuItem)
                   ' The rtf file must be real RTF, starting with the rtf control word rather than
                   ' the plain words.
                   Assert.StartsWith("{\rtf", File.ReadAllText(Ui.Docs & "/texts/note.rtf"))
                   Assert.Equal("plain words", File.ReadAllText(Ui.Docs & "/texts/note.txt").TrimEnd)
                   Assert.Equal("Hi", XElement.Load(Ui.Docs & "/texts/note.html").<body>.<p>.Value)
                   ' The html box is cleared so the html import below must refill it from the
                   ' file.
                   t.RichTextBox2.Clear()
                   Ui.Click(t.RtfToolStripMenuItem)
                   Assert.Equal("rich words", t.RichTextBox1.Text.TrimEnd)
                   Ui.Click(t.TxtToolStripMenuItem)
                   Assert.Equal("plain words", t.RichTextBox1.Text.TrimEnd)
                   Ui.Click(t.HtmlToolStripMenuItem1)
                   Assert.Equal("Hi", XElement.Parse(t.RichTextBox2.Text).<body>.<p>.Value)
                   Ui.Click(t.SaveHtmlAndOpenInBrowserToolStripMenuItem)
                   Assert.True(Ui.Forms.Form15.Visible)
                   ' The browser address is the folder in TextBox7 followed directly by note.html,
                   ' so TextBox7 must end in a separator.
                   Assert.Equal(t.TextBox7.Text & "note.html", Ui.Forms.Form15.ToolStripTextBox1.Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TextEditorPrintsALongTextOverSeveralPages()
        Ui.Run(Sub()
                   Dim f = Ui.Start("x", "x")
                   Ui.Click(f.TextEditorToolStripMenuItem)
                   Dim t = Ui.Forms.Form10
                   ' 300 short lines joined by line feeds, more than fit on one page.
                   t.RichTextBox1.Text = String.Join(vbLf, Enumerable.Range(1, 300).Select(Function(i) "Line " & i))
                   ' PreviewPrintController draws the pages to images instead of sending them to a
                   ' printer.
                   t.PrintDocument1.PrintController = New PreviewPrintController
                   Dim pages As Integer = 0
                   ' Counts every PrintPage raised, on either path below.
                   AddHandler t.PrintDocument1.PrintPage, Sub(s, e) pages += 1
                   Try
                       Ui.Click(t.PrintToolStripMenuItem)
                   Catch ex As InvalidPrinterException
                       ' With no printer installed, Print cannot read its page settings, so the
                       ' pages are raised here as Print raises them, on a Letter page.
                       Dim page As New PrintPageEventArgs(Drawing.Graphics.FromImage(New Drawing.Bitmap(850, 1100)), New Drawing.Rectangle(100, 100, 650, 900), New Drawing.Rectangle(0, 0, 850, 1100), Nothing)
                       ' OnPrintPage is protected, so it is invoked by reflection. The handler
                       ' sets HasMorePages on the same args object for the next call, and pages <
                       ' 100 stops the loop if it never clears it.
                       Do
                           GetType(PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t.PrintDocument1, {page})
                       Loop While page.HasMorePages And pages < 100
                   End Try
                   ' Printing must also write the full text to XMLO/print.txt.
                   Assert.Equal(t.RichTextBox1.Text, File.ReadAllText(Ui.Docs & "/XMLO/print.txt").TrimEnd)
                   ' The page count is a range because the lines per page depend on the font and
                   ' the 900 pixel tall margin box.
                   Assert.InRange(pages, 3, 8)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TextEditorClearsTheTextAndTheHtmlApart()
        Ui.Run(Sub()
                   Dim f = Ui.Start("x", "x")
                   Ui.Click(f.TextEditorToolStripMenuItem)
                   Dim t = Ui.Forms.Form10
                   t.RichTextBox1.Text = "words"
                   t.RichTextBox2.Text = "<p>Hi</p>"
                   ' Button2 must clear only the text box and leave the html as it was.
                   Ui.Click(t.Button2)
                   Assert.Equal({"", "<p>Hi</p>"}, {t.RichTextBox1.Text, t.RichTextBox2.Text})
                   t.RichTextBox1.Text = "words"
                   t.TabControl1.SelectedIndex = 1
                   ' Button3 must clear only the html box. It is pressed with the second tab
                   ' selected.
                   Ui.Click(t.Button3)
                   Assert.Equal({"words", ""}, {t.RichTextBox1.Text, t.RichTextBox2.Text})
               End Sub)
    End Sub

End Class
