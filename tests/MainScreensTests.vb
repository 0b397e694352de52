''' <summary>Form1's editors, options and Data Editor, and the Email Contacts (Form2) and Passwords (Form3) screens.</summary>
Public Class MainScreensTests

    <Fact>
    Public Sub SaveNewOpenBothEditorsToMyDocumentsAndDrive()
        Ui.Run(Sub()
                   Dim f = Ui.Start("MainSO", "notes", "Checked")
                   f.RichTextBox1.Text = "<a><b>x</b></a>"
                   f.RichTextBox2.Text = "<FlowDocument/>"
                   Ui.Click(f.SaveToolStripMenuItem)
                   ' The saved XML comes back indented by two spaces. CR is stripped from the file
                   ' text so the comparison holds with either line-end style.
                   Dim formatted = "<a>" & vbLf & "  <b>x</b>" & vbLf & "</a>"
                   Assert.Equal(formatted, File.ReadAllText(Ui.Docs & "/MainSO/notes.xml").Replace(vbCr, ""))
                   ' Saving also puts the file name into the window title.
                   Assert.Equal("Welvera's XML Office Database - notes", f.Text)
                   Ui.Click(f.NewToolStripMenuItem)
                   ' New empties both the XML and the XAML editor.
                   Assert.Equal("", f.RichTextBox1.Text & f.RichTextBox2.Text)
                   Ui.Click(f.OpenToolStripMenuItem)
                   ' Open reloads both editors. The XML editor now holds the indented text that
                   ' was written to disk, and the XAML comes back as it was saved.
                   Assert.Equal(formatted, f.RichTextBox1.Text.Replace(vbCr, ""))
                   Assert.Equal("<FlowDocument/>", f.RichTextBox2.Text)

                   ' Formatting is off for the Drive choice: under Mono, SaveOpen's "D:\Docs\" & "\" &
                   ' "notes.xml" makes a file of that name in the working directory, which the
                   ' formatting's path "D:\Docs\notes.xml" does not reach (on Windows both are one file).
                   Dim cwd = Environment.CurrentDirectory
                   ' A scratch working directory, emptied first, catches the relative file that
                   ' the Drive path produces. The Finally block restores the old directory so
                   ' later tests are not affected.
                   Dim tmp = Path.Combine(Path.GetTempPath, "mainso-drive")
                   If Directory.Exists(tmp) Then Directory.Delete(tmp, True)
                   Directory.CreateDirectory(tmp)
                   Try
                       Environment.CurrentDirectory = tmp
                       f.CheckBox8.Checked = False
                       f.ComboBox1.SelectedItem = "Drive"
                       f.TextBox1.Text = "D"
                       f.TextBox2.Text = "Docs"
                       f.RichTextBox1.Text = "<d/>"
                       Ui.Click(f.SaveToolStripMenuItem)
                       Ui.Click(f.NewToolStripMenuItem)
                       Ui.Click(f.OpenToolStripMenuItem)
                       ' The folder path is built from the drive letter and the folder name, with
                       ' a trailing backslash.
                       Assert.Equal("D:\Docs\", f.TextBox7.Text)
                       ' The drive path was created as nested folders below the scratch working
                       ' directory.
                       Assert.True(Directory.Exists(tmp & "/D:/Docs"))
                       Assert.Equal("<d/>", f.RichTextBox1.Text)
                       ' The XAML editor still held "<FlowDocument/>" from the earlier open, so
                       ' that is what was saved and read back.
                       Assert.Equal("<FlowDocument/>", f.RichTextBox2.Text)
                   Finally
                       Environment.CurrentDirectory = cwd
                   End Try
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveWithNoPlaceChosenShowsTheFileNameMessageForXmlAndXaml()
        Ui.Run(Sub()
                   Dim f = Ui.Start("MainNoPlace", "notes")
                   ' With no place chosen, both the XML save and the XAML save show the file-name
                   ' message, hence two entries.
                   f.ComboBox1.SelectedItem = Nothing
                   Ui.Click(f.SaveToolStripMenuItem)
                   Assert.Equal({"Please enter a File Name", "Please enter a File Name"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsSaveLoadAndApply()
        Ui.Run(Sub()
                   Dim f = Ui.Start("MainOpt", "x")
                   f.TabControl1.SelectedIndex = 3
                   f.CheckBox3.Checked = False
                   f.CheckBox5.Checked = False
                   f.CheckBox8.Checked = True
                   f.TextBox8.Text = "smtp.local"
                   f.TextBox13.Text = "/srv"
                   Ui.Click(f.Button7)
                   Dim o = XElement.Load(Ui.Docs & "/XMLO/XMLDB.xml")
                   ' The options file is read two levels down in document order: five check
                   ' states, then four text settings. TextBox8 comes sixth and TextBox13 ninth.
                   Assert.Equal({"Unchecked", "Checked", "Checked", "Unchecked", "Checked", "smtp.local", "me@localhost", "Me", "/srv"},
                                o.Elements.Elements.Select(Function(e) e.Value))

                   f.CheckBox3.Checked = True
                   f.TextBox8.Text = ""
                   ' Button8 reloads the saved options and undoes the unsaved changes: CheckBox3
                   ' goes back to unchecked and TextBox8 back to its saved value.
                   Ui.Click(f.Button8)
                   Assert.False(f.CheckBox3.Checked)
                   Assert.Equal("smtp.local", f.TextBox8.Text)
                   ' Loading also applies settings to another screen, setting CheckBox1 on Form1
                   ' and on Form2.
                   Assert.True(f.CheckBox1.Checked And Ui.Forms.Form2.CheckBox1.Checked)

                   ' Button9 changes settings on three forms at once. CheckBox1 is cleared on
                   ' Form1, Form2 and Form3, while CheckBox2 is set on Form1 and Form3.
                   Ui.Click(f.Button9)
                   Assert.False(f.CheckBox1.Checked)
                   Assert.True(f.CheckBox2.Checked)
                   Assert.False(Ui.Forms.Form2.CheckBox1.Checked Or Ui.Forms.Form3.CheckBox1.Checked)
                   Assert.True(Ui.Forms.Form3.CheckBox2.Checked)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub DataEditorOpensTheFormOfTheFileType()
        Ui.Run(Sub()
                   Dim f = Ui.Start("MainDE", "c")
                   f.RichTextBox1.Text = "<Contacts><Type>Email Contacts</Type></Contacts>"
                   Ui.Click(f.SaveToolStripMenuItem)
                   ' The Data Editor picks the screen from the Type element: Email Contacts opens
                   ' Form2 and leaves Form3 hidden.
                   Ui.Click(f.DataEditorToolStripMenuItem)
                   Assert.True(Ui.Forms.Form2.Visible)
                   Assert.False(Ui.Forms.Form3.Visible)

                   ' TextBox3 is the file name, so each case saves to a file of its own.
                   f.TextBox3.Text = "p"
                   f.RichTextBox1.Text = "<Passwords><Type>Passwords</Type></Passwords>"
                   Ui.Click(f.SaveToolStripMenuItem)
                   Ui.Click(f.DataEditorToolStripMenuItem)
                   Assert.True(Ui.Forms.Form3.Visible)
                   Assert.Empty(Ui.Messages)

                   f.TextBox3.Text = "t"
                   f.RichTextBox1.Text = "not xml"
                   Ui.Click(f.SaveToolStripMenuItem)
                   ' Text that is not XML gives the valid-document message instead of opening a
                   ' screen.
                   Ui.Click(f.DataEditorToolStripMenuItem)
                   Assert.Equal({"Please Load a Valid Document"}, Ui.Messages)
               End Sub)
    End Sub

    ''' <summary>Through Form1's launcher: Start File, Insert Data n times with Auto ID, End File, then File > Save.</summary>
    Private Function Contacts(ByVal folder As String, ByVal n As Integer) As ObreRex.Form2
        Dim f = Ui.Start(folder, "people")
        Ui.Launch(f.Button1)
        Dim c = Ui.Forms.Form2
        Ui.Click(c.Button1)
        ' Auto ID numbers the inserted records 1 to n, and the ID checks in the tests below rely
        ' on that.
        c.CheckBox3.Checked = True
        For i = 1 To n
            c.TextBox1.Text = "Name" & i
            c.TextBox3.Text = "n" & i & "@mail"
            Ui.Click(c.Button2)
        Next
        Ui.Click(c.Button3)
        ' Form1's Save writes people.xml and people.xaml, which the tests then load from disk.
        Ui.Click(f.SaveToolStripMenuItem)
        Return c
    End Function

    Private Function Names(ByVal x As XElement, ByVal record As String, ByVal field As String) As String()
        ' Values come back in document order. A record lacking the field adds nothing, so the
        ' array can be shorter than the record count.
        Return x.Elements(record).Elements(field).Select(Function(e) e.Value).ToArray
    End Function

    <Fact>
    Public Sub ContactsWriteSaveAndLoad()
        Ui.Run(Sub()
                   Dim c = Contacts("MainC1", 2)
                   Dim x = XElement.Load(Ui.Docs & "/MainC1/people.xml")
                   Assert.Equal({"Name1", "Name2"}, Names(x, "Contact", "Name"))
                   Assert.Equal("2", x.<Counter>.<Count>.Value)
                   Dim xaml = XElement.Load(Ui.Docs & "/MainC1/people.xaml")
                   ' The XAML root has one child per record.
                   Assert.Equal(2, xaml.Elements.Count)

                   c.TextBox6.Text = "1"
                   ' Button4 loads the record whose ID is in TextBox6 into the boxes and updates
                   ' the count label and the window title.
                   Ui.Click(c.Button4)
                   Assert.Equal({"Name1", "n1@mail"}, {c.TextBox1.Text, c.TextBox3.Text})
                   Assert.Equal("There are 2 record(s) in the XML file", c.Label7.Text)
                   Assert.Equal("Email Contacts Database - people", c.Text)
                   Assert.Empty(Ui.Messages)
                   c.TextBox6.Text = ""
                   ' Insert Data with an empty ID box is refused, even while Auto ID is still
                   ' checked.
                   Ui.Click(c.Button2)
                   Assert.Equal({"Please insert the needed values"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactsNavigationAndTranscribe()
        Ui.Run(Sub()
                   Dim c = Contacts("MainC2", 3)
                   Dim seen As New List(Of String)
                   ' The buttons are clicked in the order first, next, fourth, previous. From
                   ' record 2 the fourth button lands on 3, which with three records is both the
                   ' next and the last record, and previous returns to 2.
                   For Each b In {c.ToolStripButton1, c.ToolStripButton3, c.ToolStripButton4, c.ToolStripButton2}
                       Ui.Click(b)
                       seen.Add(c.TextBox6.Text & c.TextBox1.Text)
                   Next
                   Assert.Equal({"1Name1", "2Name2", "3Name3", "2Name2"}, seen)

                   ' Transcribe copies the records after the ID box up to TextBox8.
                   Ui.Forms.Form1.RichTextBox1.Clear()
                   c.TextBox6.Text = "1"
                   c.TextBox8.Text = "3"
                   Ui.Click(c.Button5)
                   Dim x = XElement.Parse("<r>" & Ui.Forms.Form1.RichTextBox1.Text & "</r>")
                   Assert.Equal({"Name2", "Name3"}, Names(x, "Contact", "Name"))
                   ' After copying, the ID box shows the last record copied.
                   Assert.Equal("3", c.TextBox6.Text)
                   ' An end below the start copies nothing.
                   c.TextBox8.Text = "1"
                   Ui.Click(c.Button5)
                   ' There are still two elements: the earlier copies stay, and the reversed range
                   ' added none.
                   Assert.Equal(2, XElement.Parse("<r>" & Ui.Forms.Form1.RichTextBox1.Text & "</r>").Elements.Count)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactsNewRecordAndSaveCurrentRecord()
        Ui.Run(Sub()
                   Dim c = Contacts("MainC4", 2)
                   Dim file = Ui.Docs & "/MainC4/people.xml"
                   ' ToolStripButton5 appends an empty record 3 straight to the file and shows its
                   ' ID.
                   Ui.Click(c.ToolStripButton5)
                   Assert.Equal("3", c.TextBox6.Text)
                   Assert.Equal("There are 3 record(s) in the XML file", c.Label7.Text)
                   Assert.Equal({"Name1", "Name2", ""}, Names(XElement.Load(file), "Contact", "Name"))

                   c.TextBox6.Text = "2"
                   Ui.Click(c.Button4)
                   c.TextBox1.Text = "Edited"
                   ' ToolStripButton6 writes the boxes into record 2 only. Record 1 and the blank
                   ' record 3 keep their values, record 2's Email1 is unchanged, and the counter
                   ' stays at 3.
                   Ui.Click(c.ToolStripButton6)
                   Dim x = XElement.Load(file)
                   Assert.Equal({"Name1", "Edited", ""}, Names(x, "Contact", "Name"))
                   Assert.Equal({"n1@mail", "n2@mail", ""}, Names(x, "Contact", "Email1"))
                   Assert.Equal("3", x.<Counter>.<Count>.Value)
                   Assert.Equal({"2", "Edited"}, {c.TextBox6.Text, c.TextBox1.Text})
                   Assert.Empty(Ui.Messages)
                   ' The screen finds its file through Form1's TextBox3, so a name with no file
                   ' behind it makes the next action fail with the processing message.
                   Ui.Forms.Form1.TextBox3.Text = "missing"
                   Ui.Click(c.ToolStripButton5)
                   Assert.Equal({"Processing Failed!"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactsMakeTableXml()
        Ui.Run(Sub()
                   Dim c = Contacts("MainC5", 2)
                   c.CheckBox1.Checked = False
                   ' Button7 writes the table form into Form13's editor. As in the library, each
                   ' record's id there sits on the Contact element.
                   Ui.Click(c.Button7)
                   Dim t = XElement.Parse(Ui.Forms.Form13.RichTextBox1.Text)
                   Assert.Equal("Email Contacts", t.<Type>.Value)
                   Assert.Equal({"1", "2"}, t.<Contact>.Select(Function(e) e.@id))
                   Assert.Equal({"Name1", "Name2"}, Names(t, "Contact", "Name"))
                   Assert.Equal("2", t.<Counter>.<Count>.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub ContactsExtractRecordsAndRange()
        Ui.Run(Sub()
                   Dim c = Contacts("MainC6", 5)
                   Ui.Forms.Form1.RichTextBox1.Clear()
                   ' Extraction numbers the copies from the ID box plus one. Starting at 0, the
                   ' list "3,,5" copies records 3 and 5 as IDs 1 and 2, the empty item between the
                   ' commas adds nothing, and the box is left at 2.
                   c.TextBox6.Text = "0"
                   c.TextBox12.Text = "3,,5"
                   Ui.Click(c.Button8)
                   Assert.Equal("2", c.TextBox6.Text)
                   ' The range "2-3" then copies records 2 and 3 as IDs 3 and 4, after the list
                   ' copies already in the editor.
                   c.TextBox13.Text = "2-3"
                   Ui.Click(c.Button9)
                   Assert.Equal("4", c.TextBox6.Text)
                   Dim x = XElement.Parse("<r>" & Ui.Forms.Form1.RichTextBox1.Text & "</r>")
                   Assert.Equal({"Name3", "Name5", "Name2", "Name3"}, Names(x, "Contact", "Name"))
                   ' The ids show the renumbering: the source records were 3, 5, 2 and 3.
                   Assert.Equal({"1", "2", "3", "4"}, x.<Contact>.<Name>.Select(Function(e) e.@id))
                   ' A range written high to low copies nothing and leaves the box at 4.
                   c.TextBox13.Text = "4-2"
                   Ui.Click(c.Button9)
                   Assert.Equal("4", c.TextBox6.Text)
                   Assert.Empty(Ui.Messages)

                   ' A single number without a dash is not taken as a range and fails with the
                   ' extraction message.
                   c.TextBox13.Text = "5"
                   Ui.Click(c.Button9)
                   Assert.Equal({"Extraction Failed"}, Ui.Messages)
               End Sub)
    End Sub

    ''' <summary>As Contacts, for the Passwords screen.</summary>
    Private Function Passwords(ByVal folder As String, ByVal n As Integer) As ObreRex.Form3
        Dim f = Ui.Start(folder, "keys")
        Ui.Launch(f.Button2)
        Dim p = Ui.Forms.Form3
        Ui.Click(p.Button1)
        p.CheckBox3.Checked = True
        For i = 1 To n
            p.TextBox1.Text = "site" & i
            p.TextBox2.Text = "user" & i
            p.TextBox3.Text = "pw" & i
            Ui.Click(p.Button2)
        Next
        Ui.Click(p.Button3)
        Ui.Click(f.SaveToolStripMenuItem)
        Return p
    End Function

    <Fact>
    Public Sub PasswordsWriteSaveLoadAndHide()
        Ui.Run(Sub()
                   Dim p = Passwords("MainP1", 2)
                   Dim x = XElement.Load(Ui.Docs & "/MainP1/keys.xml")
                   ' Passwords are stored in the file exactly as typed.
                   Assert.Equal({"pw1", "pw2"}, Names(x, "Service", "Password"))
                   Assert.Equal("2", x.<Counter>.<Count>.Value)
                   Assert.Equal(2, XElement.Load(Ui.Docs & "/MainP1/keys.xaml").Elements.Count)

                   p.TextBox6.Text = "1"
                   Ui.Click(p.Button4)
                   Assert.Equal({"site1", "user1", "pw1"}, {p.TextBox1.Text, p.TextBox2.Text, p.TextBox3.Text})
                   Assert.Equal("There are 2 record(s) in the XML file", p.Label7.Text)
                   Assert.Equal("Password Database - keys", p.Text)
                   ' With CheckBox4 set, reloading the record masks the password box with '*'.
                   p.CheckBox4.Checked = True
                   Ui.Click(p.Button4)
                   Assert.Equal("*"c, p.TextBox3.PasswordChar)
                   ' Saving a record while the passwords are hidden keeps every stored password.
                   Ui.Click(p.ToolStripButton6)
                   Assert.Equal({"pw1", "pw2"}, Names(XElement.Load(Ui.Docs & "/MainP1/keys.xml"), "Service", "Password"))
                   Assert.Empty(Ui.Messages)
                   ' Two refusals follow, each adding its own message: Insert Data with no ID,
                   ' then Transcribe from 0 with no end.
                   p.TextBox6.Text = ""
                   Ui.Click(p.Button2)
                   p.TextBox6.Text = "0" : p.TextBox8.Text = ""
                   Ui.Click(p.Button5)
                   Assert.Equal({"Please insert the needed values", "Choose a proper range."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub PasswordsNewRecordAndSaveCurrentRecord()
        Ui.Run(Sub()
                   Dim p = Passwords("MainP2", 2)
                   Dim file = Ui.Docs & "/MainP2/keys.xml"
                   ' ToolStripButton5 appends a blank record 3 here too.
                   Ui.Click(p.ToolStripButton5)
                   Assert.Equal("3", p.TextBox6.Text)
                   Assert.Equal({"site1", "site2", ""}, Names(XElement.Load(file), "Service", "Site"))

                   p.TextBox6.Text = "1"
                   Ui.Click(p.Button4)
                   p.TextBox3.Text = "new"
                   ' Only record 1's password changes; usernames and the other records are kept.
                   Ui.Click(p.ToolStripButton6)
                   Dim x = XElement.Load(file)
                   Assert.Equal({"new", "pw2", ""}, Names(x, "Service", "Password"))
                   Assert.Equal({"user1", "user2", ""}, Names(x, "Service", "Username"))
                   Assert.Equal("3", x.<Counter>.<Count>.Value)
                   Assert.Equal({"1", "new"}, {p.TextBox6.Text, p.TextBox3.Text})
                   Assert.Empty(Ui.Messages)
                   ' With Form1 naming a missing file, saving the current record fails.
                   Ui.Forms.Form1.TextBox3.Text = "missing"
                   Ui.Click(p.ToolStripButton6)
                   Assert.Equal({"Processing Failed!"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub PasswordsMakeTableXml()
        Ui.Run(Sub()
                   Dim p = Passwords("MainP3", 2)
                   p.CheckBox1.Checked = False
                   Ui.Click(p.Button7)
                   Dim t = XElement.Parse(Ui.Forms.Form13.RichTextBox1.Text)
                   Assert.Equal("Passwords", t.<Type>.Value)
                   Assert.Equal({"1", "2"}, t.<Service>.Select(Function(e) e.@id))
                   ' The table shows the passwords in clear text, under Service elements that
                   ' carry the id.
                   Assert.Equal({"pw1", "pw2"}, Names(t, "Service", "Password"))
                   Assert.Equal("2", t.<Counter>.<Count>.Value)
               End Sub)
    End Sub
End Class
