''' <summary>
''' Drives the program's main window: it mirrors three text fields and a combo box across two tabs
''' and into Form10, and saves or opens the current document as XML and/or XAML through a shared
''' SaveOpen instance. It also opens the editor form that matches a document's type. Options live in
''' MyDocuments\XMLO\XMLDB.xml: Button7 writes them from the option controls, OptLoad reads them
''' back into those controls, and OptApply copies the loaded states onto this form's save/open
''' checkboxes and onto CheckBox1/CheckBox2 of the editor forms. Most commands call OptLoad then
''' OptApply, so the file on disk, not unsaved option edits, decides what the editors receive. The
''' document path used throughout is TextBox7.Text followed by TextBox3.Text and ".xml".
''' </summary>
Public Class Form1
    ''' <summary>
    ''' One Document, SaveOpen and Types instance serves the whole form; SaveOpen's FormAdd flag is
    ''' reset from CheckBox7 at the start of every Save and Open, so each call sees the current
    ''' CheckBox7 state.
    ''' </summary>
    Dim Document As New MyDLL.Document
    Dim SaveOpen As New MyDLL.SaveOpen
    Dim Types As New LinqXmlData.Types
    ''' <summary>
    ''' Shows the editor first, then reloads options from disk and pushes them out, so the newly
    ''' shown Form2 receives the saved flags; option changes not yet written by Button7 are
    ''' overwritten by OptLoad before they can be applied.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form2.Show()
        OptLoad()
        OptApply()
    End Sub

    ''' <summary>
    ''' This handler and the next keep ComboBox1 and ComboBox2 on the same item; the echo stops
    ''' because the second assignment sets the item already selected, which raises no further
    ''' change. A choice made in ComboBox2 still reaches Form10, since it first sets ComboBox1 and
    ''' so runs this handler.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ComboBox2.SelectedItem = ComboBox1.SelectedItem
        Form10.ComboBox1.SelectedItem = ComboBox1.SelectedItem
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ComboBox1.SelectedItem = ComboBox2.SelectedItem
    End Sub

    ''' <summary>
    ''' Same mirroring scheme as the combo boxes: TextBox2 is the hub that copies into TextBox5 and
    ''' forwards to Form10; an edit in TextBox5 reaches Form10 only by way of this handler.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        TextBox5.Text = TextBox2.Text
        Form10.TextBox2.Text = TextBox2.Text
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        TextBox2.Text = TextBox5.Text
    End Sub

    ''' <summary>
    ''' TextBox3 holds the document name that Save, Open, FormatDoc and the data editor join onto
    ''' TextBox7's folder, so mirroring it keeps both tabs and Form10 on the same file.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        TextBox6.Text = TextBox3.Text
        Form10.TextBox3.Text = TextBox3.Text
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        TextBox3.Text = TextBox6.Text
    End Sub

    ''' <summary>
    ''' TextBox1 follows the same hub pattern; its text is passed to SaveOpen as the fourth argument
    ''' of every save and open call.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        TextBox4.Text = TextBox1.Text
        Form10.TextBox1.Text = TextBox1.Text
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        TextBox1.Text = TextBox4.Text
    End Sub

    ''' <summary>
    ''' Writes the document in each format whose checkbox is ticked: CheckBox1 sends RichTextBox1
    ''' through SaveXml and CheckBox2 sends RichTextBox2 through SaveXaml, so both, one or neither
    ''' file may be written. The label returns to Ready even when nothing was saved.
    ''' </summary>
    Sub Save()
        ' FormAdd is the inverse of CheckBox7: ticked gives False, unticked gives True.
        If CheckBox7.Checked = True Then
            SaveOpen.FormAdd = False
        Else
            SaveOpen.FormAdd = True
        End If


        If CheckBox1.Checked = True Then
            ActionLabel.Text = "Saving File"
            SaveOpen.SaveXml(ComboBox1, "Drive", TextBox7, TextBox1.Text, TextBox2.Text, "Desktop", "My Documents", TextBox3.Text, RichTextBox1)
            Me.Text = "Welvera's XML Office Database - " & TextBox3.Text
            If CheckBox8.Checked = True Then
                If CheckBox1.Checked = True Then
                    Try
                        ' Quick formatting reloads the file just written and overwrites it with
                        ' XDocument.ToString, which emits the tree indented. The path is plain
                        ' concatenation, so TextBox7 must end with a separator: "C:\Data\" and
                        ' "Notes" give "C:\Data\Notes.xml", while "C:\Data" would give
                        ' "C:\DataNotes.xml". A load failure only shows a message and leaves the
                        ' file as SaveXml wrote it.
                        Dim xd As XDocument = XDocument.Load(TextBox7.Text & TextBox3.Text & ".xml")
                        My.Computer.FileSystem.WriteAllText(TextBox7.Text & TextBox3.Text & ".xml", xd.ToString, False)
                    Catch ex As Exception
                        MsgBox("Document Formatting Failed!", , "Document Formatting")
                    End Try
                End If
            End If
        End If
        ' Runs independently of the XML branch, so with both boxes ticked both formats are written
        ' in one call.
        If CheckBox2.Checked = True Then
            ActionLabel.Text = "Saving File"
            SaveOpen.SaveXaml(ComboBox1, "Drive", TextBox7, TextBox1.Text, TextBox2.Text, "Desktop", "My Documents", TextBox3.Text, RichTextBox2)
            Me.Text = "Welvera's XML Office Database - " & TextBox3.Text
        End If
        ActionLabel.Text = "Ready"
    End Sub


    ''' <summary>
    ''' Mirror of Save: loads into RichTextBox1 via OpenXml when CheckBox1 is ticked and into
    ''' RichTextBox2 via OpenXaml when CheckBox2 is ticked. FormatDoc runs after both loads and acts
    ''' only when CheckBox8 and CheckBox1 are both ticked.
    ''' </summary>
    Sub Open()
        If CheckBox7.Checked = True Then
            SaveOpen.FormAdd = False
        Else
            SaveOpen.FormAdd = True
        End If


        If CheckBox1.Checked = True Then

            ActionLabel.Text = "Opening File"

            SaveOpen.OpenXml(ComboBox1, "Drive", TextBox7, TextBox1.Text, TextBox2.Text, "Desktop", "My Documents", TextBox3.Text, RichTextBox1)
            Me.Text = "Welvera's XML Office Database - " & TextBox3.Text
        End If
        ActionLabel.Text = "Ready"
        If CheckBox2.Checked = True Then
            ActionLabel.Text = "Opening File"
            SaveOpen.OpenXaml(ComboBox1, "Drive", TextBox7, TextBox1.Text, TextBox2.Text, "Desktop", "My Documents", TextBox3.Text, RichTextBox2)
            Me.Text = "Welvera's XML Office Database - " & TextBox3.Text
        End If
        FormatDoc()
        ActionLabel.Text = "Ready"

    End Sub

    ''' <summary>
    ''' Button2 to Button6, Button10, Button11 and Button12 follow Button1's pattern of show,
    ''' reload, apply, each for its own editor form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form3.Show()
        OptLoad()
        OptApply()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form4.Show()
        OptLoad()
        OptApply()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form5.Show()
        OptLoad()
        OptApply()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Form6.Show()
        OptLoad()
        OptApply()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Form7.Show()
        OptLoad()
        OptApply()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Open()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Save()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
    End Sub

    ''' <summary>
    ''' Persists the option controls. CheckState.ToString yields "Checked", "Unchecked" or
    ''' "Indeterminate", and OptLoad matches only the first two. The tree is Options with children
    ''' SO (XML, XAML, Formatting from CheckBox3, CheckBox4, CheckBox8), F (XML, XAML from
    ''' CheckBox5, CheckBox6), Email (SMTP, Email, Name) and Search (Location); CheckBox7 is not
    ''' stored.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim XML As String = CheckBox3.CheckState.ToString
        Dim XAML As String = CheckBox4.CheckState.ToString
        Dim DXML As String = CheckBox5.CheckState.ToString
        Dim DXAML As String = CheckBox6.CheckState.ToString
        Dim SMTP As String = TextBox8.Text
        Dim Email As String = TextBox9.Text
        Dim Name As String = TextBox10.Text
        Dim QF As String = CheckBox8.CheckState.ToString
        Dim SL As String = TextBox13.Text
        Dim Element As New XElement("Options",
                                    New XElement("SO",
                                                 New XElement("XML", XML),
                                                 New XElement("XAML", XAML),
                                                 New XElement("Formatting", QF)
                                                 ),
                                                 New XElement("F",
                                                              New XElement("XML", DXML),
                                                              New XElement("XAML", DXAML)
                                                              ),
                                                              New XElement("Email",
                                                                           New XElement("SMTP", SMTP),
                                                                           New XElement("Email", Email),
                                                                           New XElement("Name", Name)),
                                                                           New XElement("Search",
                                                                                        New XElement("Location", SL))
                                                                                        )

        ' The XMLO folder is created on first save; WriteAllText with append False then replaces
        ' any earlier options file as a whole.
        If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO") Then

        Else
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO")
        End If
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO\XMLDB.xml", Element.ToString, False)
    End Sub

    ''' <summary>
    ''' Reads XMLDB.xml back into the option controls. Any failure, such as the file not existing
    ''' yet, shows a prompt to save; controls set before the failure keep their new values while the
    ''' rest keep their old ones.
    ''' </summary>
    Sub OptLoad()
        Try
            Dim doc As XElement = XElement.Load(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO\XMLDB.xml")
            'Save/Open Options
            Dim XML As String = CStr(New XElement("Root", From el In doc.Elements("SO").Elements("XML") Select el))
            If XML = "Checked" Then
                CheckBox3.CheckState = CheckState.Checked
            End If
            If XML = "Unchecked" Then
                CheckBox3.CheckState = CheckState.Unchecked
            End If
            Dim XAML As String = CStr(New XElement("Root", From el In doc.Elements("SO").Elements("XAML") Select el))
            If XAML = "Checked" Then
                CheckBox4.CheckState = CheckState.Checked
            End If
            If XAML = "Unchecked" Then
                CheckBox4.CheckState = CheckState.Unchecked
            End If
            Dim QF As String = CStr(New XElement("Root", From el In doc.Elements("SO").Elements("Formatting") Select el))
            If QF = "Checked" Then
                CheckBox8.CheckState = CheckState.Checked
            End If
            If QF = "Unchecked" Then
                CheckBox8.CheckState = CheckState.Unchecked
            End If
            'Writing Options
            Dim XMLD As String = CStr(New XElement("Root", From el In doc.Elements("F").Elements("XML") Select el))
            If XMLD = "Checked" Then
                CheckBox5.CheckState = CheckState.Checked
            End If
            If XMLD = "Unchecked" Then
                CheckBox5.CheckState = CheckState.Unchecked
            End If
            Dim XAMLD As String = CStr(New XElement("Root", From el In doc.Elements("F").Elements("XAML") Select el))
            If XAMLD = "Checked" Then
                CheckBox6.CheckState = CheckState.Checked
            End If
            If XAMLD = "Unchecked" Then
                CheckBox6.CheckState = CheckState.Unchecked
            End If
            'Email Options
            Dim SMTPO As String = CStr(New XElement("Root", From el In doc.Elements("Email").Elements("SMTP") Select el))
            TextBox8.Text = SMTPO
            Dim EMO As String = CStr(New XElement("Root", From el In doc.Elements("Email").Elements("Email") Select el))
            TextBox9.Text = EMO
            Dim NO As String = CStr(New XElement("Root", From el In doc.Elements("Email").Elements("Name") Select el))
            TextBox10.Text = NO
            'Search Option
            Dim SDoc As XElement = New XElement("Root", From el In doc.Elements("Search").Elements("Location") Select el)
            TextBox13.Text = CStr(SDoc)
        Catch ex As Exception
            MsgBox("Please save the file!")
        End Try
    End Sub

    ''' <summary>
    ''' Reload only; the editors are not updated until OptApply runs, via Button9 or a command that
    ''' calls it.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        OptLoad()
    End Sub

    ''' <summary>
    ''' Copies option states outward: CheckBox3 and CheckBox4 onto this form's CheckBox1 and
    ''' CheckBox2, and CheckBox5 and CheckBox6 onto CheckBox1 and CheckBox2 of nine editor forms. An
    ''' Indeterminate source matches neither test and leaves its targets unchanged. It reads the
    ''' controls, not the file, so the result reflects the last OptLoad plus any edits made since.
    ''' </summary>
    Private Sub OptApply()
        Try
            If CheckBox3.CheckState = CheckState.Checked Then
                CheckBox1.CheckState = CheckState.Checked
            End If
            If CheckBox3.CheckState = CheckState.Unchecked Then
                CheckBox1.CheckState = CheckState.Unchecked
            End If
            If CheckBox4.CheckState = CheckState.Checked Then
                CheckBox2.CheckState = CheckState.Checked
            End If
            If CheckBox4.CheckState = CheckState.Unchecked Then
                CheckBox2.CheckState = CheckState.Unchecked
            End If
            ' The same nine forms appear in all four blocks; an editor added to the data editor
            ' dispatch must be added here too to receive the flags.
            If CheckBox5.CheckState = CheckState.Checked Then
                Form2.CheckBox1.CheckState = CheckState.Checked
                Form3.CheckBox1.CheckState = CheckState.Checked
                Form4.CheckBox1.CheckState = CheckState.Checked
                Form5.CheckBox1.CheckState = CheckState.Checked
                Form6.CheckBox1.CheckState = CheckState.Checked
                Form7.CheckBox1.CheckState = CheckState.Checked
                Form9.CheckBox1.CheckState = CheckState.Checked
                Form11.CheckBox1.CheckState = CheckState.Checked
                Form16.CheckBox1.CheckState = CheckState.Checked
            End If
            If CheckBox5.CheckState = CheckState.Unchecked Then
                Form2.CheckBox1.CheckState = CheckState.Unchecked
                Form3.CheckBox1.CheckState = CheckState.Unchecked
                Form4.CheckBox1.CheckState = CheckState.Unchecked
                Form5.CheckBox1.CheckState = CheckState.Unchecked
                Form6.CheckBox1.CheckState = CheckState.Unchecked
                Form7.CheckBox1.CheckState = CheckState.Unchecked
                Form9.CheckBox1.CheckState = CheckState.Unchecked
                Form11.CheckBox1.CheckState = CheckState.Unchecked
                Form16.CheckBox1.CheckState = CheckState.Unchecked
            End If
            If CheckBox6.CheckState = CheckState.Checked Then
                Form2.CheckBox2.CheckState = CheckState.Checked
                Form3.CheckBox2.CheckState = CheckState.Checked
                Form4.CheckBox2.CheckState = CheckState.Checked
                Form5.CheckBox2.CheckState = CheckState.Checked
                Form6.CheckBox2.CheckState = CheckState.Checked
                Form7.CheckBox2.CheckState = CheckState.Checked
                Form9.CheckBox2.CheckState = CheckState.Checked
                Form11.CheckBox2.CheckState = CheckState.Checked
                Form16.CheckBox2.CheckState = CheckState.Checked
            End If
            If CheckBox6.CheckState = CheckState.Unchecked Then
                Form2.CheckBox2.CheckState = CheckState.Unchecked
                Form3.CheckBox2.CheckState = CheckState.Unchecked
                Form4.CheckBox2.CheckState = CheckState.Unchecked
                Form5.CheckBox2.CheckState = CheckState.Unchecked
                Form6.CheckBox2.CheckState = CheckState.Unchecked
                Form7.CheckBox2.CheckState = CheckState.Unchecked
                Form9.CheckBox2.CheckState = CheckState.Unchecked
                Form11.CheckBox2.CheckState = CheckState.Unchecked
                Form16.CheckBox2.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            MsgBox("Apply failed!")
        End Try

    End Sub

    ''' <summary>
    ''' Applies the options as they stand on screen, without rereading the file, so unsaved option
    ''' edits take effect until the next OptLoad.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        OptApply()
    End Sub

    ''' <summary>
    ''' Selects the tab at index 1, then loads and applies saved options; with no options file yet,
    ''' OptLoad's save prompt appears at launch.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ActionLabel.Text = "Program Loaded"
        TabControl1.SelectTab(1)
        OptLoad()
        OptApply()
    End Sub

    Private Sub EmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailToolStripMenuItem.Click
        Form8.Show()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Form9.Show()
        OptLoad()
        OptApply()
    End Sub
    ''' <summary>
    ''' Passes the full XML path and RichTextBox1 to Document.FormatDoc only when quick formatting
    ''' and XML are both enabled; the XAML box is never passed here.
    ''' </summary>
    Private Sub FormatDoc()
        If CheckBox8.Checked = True Then
            If CheckBox1.Checked = True Then
                Document.FormatDoc(TextBox7.Text & TextBox3.Text & ".xml", RichTextBox1)
            End If
        End If
    End Sub

    Private Sub TextEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEditorToolStripMenuItem.Click
        Form10.Show()
    End Sub

    ''' <summary>
    ''' Opens the editor matching the document's type: the current file is loaded, the text of its
    ''' Type children is compared against each Types value in turn, and the first match shows that
    ''' form and applies options. A type matching none of the nine values does nothing. A missing or
    ''' malformed file, or any exception thrown in the chosen branch, shows the prompt to load a
    ''' valid document.
    ''' </summary>
    Private Sub DataEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataEditorToolStripMenuItem.Click
        Try
            Dim Doc As XElement = XElement.Load(TextBox7.Text & TextBox3.Text & ".xml")
            ' Same Root-wrapping read as OptLoad: with no Type element TType is "", and with two
            ' Type elements their texts run together before the comparison.
            Dim TType As String = CStr(New XElement("Node", From el In Doc.Elements("Type") Select el))
            If TType = Types.Contacts Then
                Form2.Show()
                OptLoad()
                OptApply()
            Else
                If TType = Types.Passwords Then
                    Form3.Show()
                    OptLoad()
                    OptApply()
                Else
                    If TType = Types.Timetables Then
                        Form4.Show()
                        OptLoad()
                        OptApply()
                    Else
                        If TType = Types.Favourites Then
                            Form5.Show()
                            OptLoad()
                            OptApply()
                        Else
                            If TType = Types.Petrol Then
                                Form6.Show()
                                OptLoad()
                                OptApply()
                            Else
                                If TType = Types.Stocks Then
                                    Form7.Show()
                                    OptLoad()
                                    OptApply()
                                Else
                                    If TType = Types.Accounts Then
                                        Form9.Show()
                                        OptLoad()
                                        OptApply()
                                    Else
                                        If TType = Types.Appointments Then
                                            Form11.Show()
                                            OptLoad()
                                            OptApply()
                                        Else
                                            If TType = Types.Documents Then
                                                Form16.Show()
                                                OptLoad()
                                                OptApply()
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("Please Load a Valid Document")
        End Try

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Form11.Show()
        OptLoad()
        OptApply()
    End Sub

    Private Sub TableXMLMakerReaderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableXMLMakerReaderToolStripMenuItem.Click
        Form13.Show()
    End Sub

    Private Sub BrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowserToolStripMenuItem.Click
        Form15.Show()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Form16.Show()
        OptLoad()
        OptApply()
    End Sub

    ''' <summary>
    ''' New only empties the two editors; TextBox7, TextBox3 and the other fields keep their values,
    ''' so a following Save writes to the file named before.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        RichTextBox1.Clear()
        RichTextBox2.Clear()
    End Sub

    ''' <summary>
    ''' Form18 is not among the forms OptApply updates, so the reload and apply here refresh only
    ''' this form and the editor forms.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        Form18.Show()
        OptLoad()
        OptApply()
    End Sub
End Class
