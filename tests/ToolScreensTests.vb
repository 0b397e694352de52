Imports System.Drawing.Printing

''' <summary>Accounting, Appointments, the table XML maker, Search and the text editor, as Form1 opens them.</summary>
Public Class ToolScreensTests

    ' Form1 shown with its XML and XAML writing options, set to save under My Documents\folder\name.
    Private Function Main(ByVal folder As String, ByVal name As String) As ObreRex.Form1
        Ui.Options()
        Dim f = Ui.Forms.Form1
        f.Show()
        f.ComboBox1.SelectedItem = "My Documents"
        f.TextBox2.Text = folder
        f.TextBox3.Text = name
        If Directory.Exists(Ui.Docs & "/" & folder) Then Directory.Delete(Ui.Docs & "/" & folder, True)
        Return f
    End Function

    <Fact>
    Public Sub AccountingWritesSavesAndLoadsRecords()
        Ui.Run(Sub()
                   Dim f = Main("acc", "ledger")
                   f.TabControl1.SelectedIndex = 0
                   Ui.Click(f.Button10)
                   Dim a = Ui.Forms.Form9
                   a.TextBox1.Text = "Ann"
                   Ui.Click(a.Button1)
                   a.CheckBox3.Checked = True
                   a.TextBox2.Text = "1 May" : a.ComboBox1.SelectedItem = "Deposit" : a.TextBox3.Text = "Bob" : a.TextBox4.Text = "50" : a.TextBox9.Text = "50"
                   Ui.Click(a.Button2)
                   a.TextBox2.Text = "2 May" : a.ComboBox1.SelectedItem = "Withdraw" : a.TextBox3.Text = "Cy" : a.TextBox4.Text = "0" : a.TextBox5.Text = "20" : a.TextBox9.Text = "30"
                   Ui.Click(a.Button2)
                   Ui.Click(a.Button3)
                   Assert.Equal("2", a.TextBox6.Text)
                   Ui.Click(f.SaveToolStripMenuItem)
                   Dim x = XElement.Load(Ui.Docs & "/acc/ledger.xml")
                   Assert.Equal({"Accounting", "Ann", "2"}, {x.<Type>.Value, x.<Owner>.Value, x.<Counter>.<Count>.Value})
                   Assert.Equal(2, x.<Transaction>.Count)
                   Dim xaml = XElement.Load(Ui.Docs & "/acc/ledger.xaml")
                   Assert.Equal(2, xaml.Elements.Count(Function(e) e.Name.LocalName = "List"))

                   a.Close()
                   a = Ui.Forms.Form9
                   Ui.Click(f.Button10)
                   a.TextBox6.Text = "1"
                   Ui.Click(a.Button4)
                   Assert.Equal({"1 May", "Deposit", "Bob", "50", "0", "50", "Ann"}, {a.TextBox2.Text, CStr(a.ComboBox1.SelectedItem), a.TextBox3.Text, a.TextBox4.Text, a.TextBox5.Text, a.TextBox9.Text, a.TextBox1.Text})
                   Assert.Equal("There are 2 record(s) in the XML file", a.Label7.Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AccountingCalculateAddsAndRemovesAndAsksForAnEmptyAmount()
        Ui.Run(Sub()
                   Dim f = Main("acc", "ledger")
                   f.TabControl1.SelectedIndex = 0
                   Ui.Click(f.Button10)
                   Dim a = Ui.Forms.Form9
                   a.TextBox9.Text = "100" : a.TextBox4.Text = "50" : a.TextBox5.Text = "20"
                   Ui.Click(a.Button7)
                   Assert.Equal("130", a.TextBox9.Text)
                   a.TextBox4.Text = ""
                   Ui.Click(a.Button7)
                   Assert.Equal({"Please insert the needed values"}, Ui.Messages)
                   Assert.Equal("130", a.TextBox9.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AccountingMakesTableXmlFromTheSavedFile()
        Ui.Run(Sub()
                   Dim f = Main("acct", "book")
                   Directory.CreateDirectory(Ui.Docs & "/acct")
                   File.WriteAllText(Ui.Docs & "/acct/book.xml", "<Account><Type>Accounting</Type><Owner>Ann</Owner>" &
                       "<Transaction><Dat id='1'>1 May</Dat><Type id='1'>Deposit</Type><Person id='1'>Bob</Person><Add id='1'>50</Add><Remove id='1'>0</Remove><Balance id='1'>50</Balance></Transaction>" &
                       "<Transaction><Dat id='2'>2 May</Dat><Type id='2'>Withdraw</Type><Person id='2'>Cy</Person><Add id='2'>0</Add><Remove id='2'>20</Remove><Balance id='2'>30</Balance></Transaction>" &
                       "<Counter><Count>2</Count></Counter></Account>")
                   f.TextBox7.Text = Ui.Docs & "\acct\"
                   f.TabControl1.SelectedIndex = 0
                   Ui.Click(f.Button10)
                   Ui.Click(Ui.Forms.Form9.Button6)
                   Dim t = XElement.Parse(Ui.Forms.Form13.RichTextBox1.Text)
                   Assert.Equal({"Accounting", "Ann", "2"}, {t.<Type>.Value, t.<Owner>.Value, t.<Counter>.<Count>.Value})
                   Assert.Equal({"1", "2"}, t.<Transaction>.Select(Function(e) e.@id))
                   Assert.Equal({"2 May", "Withdraw", "Cy", "0", "20", "30"}, t.<Transaction>(1).Elements.Select(Function(e) e.Value))
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AppointmentsWritesSavesAndLoadsDays()
        Ui.Run(Sub()
                   Dim f = Main("apps", "may")
                   f.TabControl1.SelectedIndex = 0
                   Ui.Click(f.Button11)
                   Dim a = Ui.Forms.Form11
                   a.ComboBox1.SelectedItem = "May" : a.TextBox1.Text = "2024"
                   Ui.Click(a.Button1)
                   a.CheckBox3.Checked = True
                   a.TextBox15.Text = "1/5/24" : a.TextBox2.Text = "9:00" : a.TextBox3.Text = "Dentist" : a.TextBox14.Text = "17:00" : a.TextBox13.Text = "Gym"
                   Ui.Click(a.Button2)
                   a.TextBox15.Text = "2/5/24" : a.TextBox2.Text = "10:00" : a.TextBox3.Text = "Bank" : a.TextBox14.Text = "" : a.TextBox13.Text = ""
                   Ui.Click(a.Button2)
                   Ui.Click(a.Button3)
                   Ui.Click(f.SaveToolStripMenuItem)
                   Dim x = XElement.Load(Ui.Docs & "/apps/may.xml")
                   Assert.Equal({"Appointments", "May", "2024", "2"}, {x.<Type>.Value, x.<Date>.<Month>.Value, x.<Date>.<Year>.Value, x.<Counter>.<Count>.Value})
                   Assert.Equal({"1", "2"}, x.<Day>.<Date>.Select(Function(e) e.@id))
                   Dim xaml = XElement.Load(Ui.Docs & "/apps/may.xaml")
                   Assert.Equal(2, xaml.Elements.Count(Function(e) e.Name.LocalName = "List"))

                   a.Close()
                   a = Ui.Forms.Form11
                   Ui.Click(f.Button11)
                   a.TextBox6.Text = "1"
                   Ui.Click(a.Button4)
                   Assert.Equal({"1/5/24", "9:00", "Dentist", "", "17:00", "Gym", "May", "2024"}, {a.TextBox15.Text, a.TextBox2.Text, a.TextBox3.Text, a.TextBox5.Text, a.TextBox14.Text, a.TextBox13.Text, CStr(a.ComboBox1.SelectedItem), a.TextBox1.Text})
                   Assert.Equal("There are 2 record(s) in the XML file", a.Label7.Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub AppointmentsTranscribesTheDaysAfterTheIdUpToTheEnd()
        Ui.Run(Sub()
                   Dim f = Main("appt", "june")
                   Directory.CreateDirectory(Ui.Docs & "/appt")
                   Dim days = From i In {1, 2, 3} Select <Day><Date id=<%= i %>><%= i %>/6</Date><Entries><Tim1 id=<%= i %>>9:00</Tim1><App1 id=<%= i %>>Job <%= i %></App1></Entries></Day>
                   File.WriteAllText(Ui.Docs & "/appt/june.xml", <Appointments><Type>Appointments</Type><%= days %><Counter><Count>3</Count></Counter></Appointments>.ToString)
                   f.TextBox7.Text = Ui.Docs & "\appt\"
                   f.TabControl1.SelectedIndex = 0
                   Ui.Click(f.Button11)
                   Dim a = Ui.Forms.Form11
                   a.CheckBox3.Checked = True
                   a.TextBox6.Text = "1" : a.TextBox8.Text = "3"
                   Ui.Click(a.Button5)
                   Dim x = XElement.Parse("<R>" & f.RichTextBox1.Text & "</R>")
                   Assert.Equal({"2/6", "3/6"}, x.<Day>.<Date>.Select(Function(e) e.Value))
                   Assert.Equal({"2", "3"}, x.<Day>.<Date>.Select(Function(e) e.@id))
                   Assert.Equal({"Job 2", "Job 3"}, x.<Day>.<Entries>.<App1>.Select(Function(e) e.Value))
                   Assert.Empty(Ui.Messages)
                   a.TextBox6.Text = "x"
                   Ui.Click(a.Button5)
                   Assert.Equal({"Choose a proper range."}, Ui.Messages)
               End Sub)
    End Sub

    Private Const ContactsTable As String = "<Contacts><Type>Email Contacts</Type><Contact id=""1""><Name>Ann</Name></Contact></Contacts>"

    <Fact>
    Public Sub TableMakerSavesAndOpensATableXmlFile()
        Ui.Run(Sub()
                   Dim f = Main("tables", "people")
                   Ui.Click(f.TableXMLMakerReaderToolStripMenuItem)
                   Dim t = Ui.Forms.Form13
                   t.RichTextBox1.Text = ContactsTable
                   Ui.Click(t.SaveToolStripMenuItem)
                   Assert.Equal(ContactsTable, File.ReadAllText(Ui.Docs & "/tables/people.t.xml"))
                   Ui.Click(t.Button2)
                   Ui.Click(t.OpenToolStripMenuItem)
                   Assert.Equal(ContactsTable, t.RichTextBox1.Text)
                   t.RichTextBox1.Text = "<Contacts />"
                   Ui.Click(t.SaveToolStripMenuItem)
                   Ui.Click(t.OpenToolStripMenuItem)
                   Assert.Equal("<Contacts />", t.RichTextBox1.Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TableMakerViewSetsTheTableRowForContactsAndSearchTables()
        Ui.Run(Sub()
                   Dim f = Main("views", "people")
                   Directory.CreateDirectory(Ui.Docs & "/views")
                   File.WriteAllText(Ui.Docs & "/views/people.t.xml", ContactsTable)
                   File.WriteAllText(Ui.Docs & "/views/found.t.xml", "<search><Type>Search</Type><result id=""1""><Name>a.txt</Name></result></search>")
                   File.WriteAllText(Ui.Docs & "/views/week.t.xml", "<Timetable><Type>School Timetable</Type></Timetable>")
                   Ui.Click(f.TableXMLMakerReaderToolStripMenuItem)
                   Dim t = Ui.Forms.Form13
                   Ui.Click(t.Button1)
                   Assert.Equal("Contact", Ui.Forms.Form14.Type)
                   Assert.True(Ui.Forms.Form14.Visible)
                   t.TextBox3.Text = "found"
                   Ui.Click(t.Button1)
                   Assert.Equal("result", Ui.Forms.Form14.Type)
                   Assert.Empty(Ui.Messages)
                   t.TextBox3.Text = "week"
                   Ui.Click(t.Button1)
                   t.TextBox3.Text = "missing"
                   Ui.Click(t.Button1)
                   Assert.Equal({"This file type is not yet supported by this function!!", "Loading of Document Failed!"}, Ui.Messages)
               End Sub)
    End Sub

    ' A folder holding one file of each kind Search finds, and a .png it passes over.
    Private Function SearchFolder() As String
        Dim d = Ui.Docs & "/find"
        If Directory.Exists(d) Then Directory.Delete(d, True)
        Directory.CreateDirectory(d & "/sub")
        File.WriteAllText(d & "/note.xml", "<Note>hello xml</Note>", System.Text.Encoding.Unicode)
        File.WriteAllText(d & "/list.t.xml", ContactsTable, System.Text.Encoding.Unicode)
        File.WriteAllText(d & "/sub/memo.txt", "hello txt")
        File.WriteAllText(d & "/story.rtf", "{\rtf1\ansi hello rtf\par}")
        File.WriteAllText(d & "/pic.png", "")
        Return d
    End Function

    <Fact>
    Public Sub SearchListsXmlTxtAndRtfFilesAsATable()
        Ui.Run(Sub()
                   Dim f = Main("x", "x")
                   Dim d = SearchFolder()
                   Ui.Click(f.SearchToolStripMenuItem)
                   Ui.Forms.Form18.TextBox1.Text = d
                   Ui.Click(Ui.Forms.Form18.Button1)
                   Dim x = XElement.Load(Ui.Docs & "/XMLO/search.t.xml")
                   Assert.Equal("Search", x.<Type>.Value)
                   Assert.Equal({"list.t.xml", "memo.txt", "note.xml", "story.rtf"}, x.<result>.<Name>.Select(Function(e) e.Value).OrderBy(Function(n) n))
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
                   Dim d = Path.GetFullPath(SearchFolder())
                   Dim results = {"note.xml", "list.t.xml", "sub/memo.txt", "story.rtf"}.Select(
                       Function(n, k) <result id=<%= k + 1 %>><Name><%= Path.GetFileName(n) %></Name><Directory><%= Path.GetDirectoryName(d & "/" & n) %></Directory><Extension><%= Path.GetExtension(n) %></Extension></result>)
                   File.WriteAllText(Ui.Docs & "/XMLO/search.t.xml", <search><Type>Search</Type><%= results %></search>.ToString)
                   Ui.Click(f.SearchToolStripMenuItem)
                   Dim s = Ui.Forms.Form18
                   s.TextBox2.Text = "1"
                   Ui.Click(s.Button2)
                   Assert.Equal("<Note>hello xml</Note>", f.RichTextBox1.Text)
                   Assert.Equal("note", f.TextBox3.Text)
                   s.TextBox2.Text = "2"
                   Ui.Click(s.Button2)
                   Assert.Equal(ContactsTable, Ui.Forms.Form13.RichTextBox1.Text)
                   s.TextBox2.Text = "3"
                   Ui.Click(s.Button2)
                   Assert.Equal("hello txt", Ui.Forms.Form10.RichTextBox1.Text)
                   s.TextBox2.Text = "4"
                   Ui.Click(s.Button2)
                   Assert.Equal("hello rtf", Ui.Forms.Form10.RichTextBox1.Text.Trim)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

End Class
