' Gives a window for saving, opening and viewing a table stored as "<name>.t.xml", with the
' location settings copied from Form1 when it loads. ViewTable builds the folder path in TextBox7,
' reads the file's Type element, sets Form14.Type to the matching row element name and shows
' Form14. Save and Open pass the combo choice, drive, folder, name and RichTextBox1 to SaveOpen.
' Form1.CheckBox8 turns on reformatting after either action.
Imports System.IO
Imports System.Xml
Imports System.Xml.Linq
Imports MyDLL
Public Class Form13
    Private SaveOpen As New SaveOpen
    Private Document As New Document
    ''' <summary>
    ''' Uses Form1's default instance, so Form1's settings must already be filled in when this form
    ''' opens.
    ''' </summary>
    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ActionLabel.Text = "Program Loaded"
        ComboBox1.SelectedItem = Form1.ComboBox1.SelectedItem
        TextBox2.Text = Form1.TextBox2.Text
        TextBox3.Text = Form1.TextBox3.Text
        TextBox1.Text = Form1.TextBox1.Text
    End Sub
    Public Sub ViewTable()
        ' For example, "Drive" with TextBox1 "C" and TextBox2 "Tables" gives "C:\Tables\". Any
        ' other combo value leaves TextBox7 unchanged.
        If ComboBox1.SelectedItem = "Drive" Then
            TextBox7.Text = TextBox1.Text & ":\" & TextBox2.Text & "\"
        End If
        If ComboBox1.SelectedItem = "Desktop" Then
            TextBox7.Text = My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & TextBox2.Text & "\"
        End If
        If ComboBox1.SelectedItem = "My Documents" Then
            TextBox7.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & TextBox2.Text & "\"
        End If
        Try
            Dim xmlFile As XElement = XElement.Load(TextBox7.Text & TextBox3.Text & ".t.xml")
            Dim query = _
            <Node>
                <%= From el In xmlFile.<Type> _
                    Select el %>
            </Node>
            ' CStr of an XElement is its concatenated text. A single <Type>Passwords</Type> gives
            ' "Passwords", which maps to "Service". Two Type elements join their text and fall to
            ' Case Else.
            Select Case CStr(query)
                Case "Email Contacts"
                    Form14.Type = "Contact"

                Case "Passwords"
                    Form14.Type = "Service"
                Case "Accounting"
                    Form14.Type = "Transaction"
                Case "Stock Taking"
                    Form14.Type = "Transaction"
                Case "Search"
                    Form14.Type = "result"
                Case Else
                    MsgBox("This file type is not yet supported by this function!!")
            End Select

        Catch ex As Exception
            MsgBox("Loading of Document Failed!")
        End Try
        ' Form14 is shown even after a load failure or an unsupported type, so Form14.Type may
        ' still hold an earlier value.
        Form14.Show()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ViewTable()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.RichTextBox1.Clear()
    End Sub
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Save()
    End Sub
    Public Sub Save()
        ' FormAdd is always the opposite of CheckBox7.
        If Me.CheckBox7.Checked = True Then
            SaveOpen.FormAdd = False
        Else
            SaveOpen.FormAdd = True
        End If

        ActionLabel.Text = "Saving File"


        SaveOpen.SaveXml(ComboBox1, "Drive", TextBox7, Me.TextBox1.Text, Me.TextBox2.Text, "Desktop", "My Documents", Me.TextBox3.Text & ".t", RichTextBox1)
        Me.Text = "Table XML Maker/Reader - " & Me.TextBox3.Text
        If Form1.CheckBox8.Checked = True Then
            Try
                ' Loading and writing back XDocument.ToString overwrites the file with indented
                ' XML, without its XML declaration.
                Dim format As XDocument = XDocument.Load(TextBox7.Text & TextBox3.Text & ".t.xml")

                My.Computer.FileSystem.WriteAllText(TextBox7.Text & TextBox3.Text & ".t.xml", format.ToString, False)

            Catch ex As Exception
                MsgBox("Document Formatting Failed!", , "Document Formatting")

            End Try
        End If

        ActionLabel.Text = "Ready"
    End Sub
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Open()
    End Sub
    Public Sub Open()
        If Me.CheckBox7.Checked = True Then
            SaveOpen.FormAdd = False
        Else
            SaveOpen.FormAdd = True
        End If
        ActionLabel.Text = "Opening File"

        SaveOpen.OpenXml(ComboBox1, "Drive", TextBox7, Me.TextBox1.Text, Me.TextBox2.Text, "Desktop", "My Documents", Me.TextBox3.Text & ".t", RichTextBox1)
        Me.Text = "Table XML Maker/Reader - " & Me.TextBox3.Text
        ' Reformatting uses the path held in TextBox7, whatever it contains after OpenXml.
        FormatDoc()
        ActionLabel.Text = "Ready"
    End Sub
    Private Sub FormatDoc()
        If Form1.CheckBox8.Checked = True Then
            Document.FormatDoc(TextBox7.Text & TextBox3.Text & ".t.xml", RichTextBox1)
        End If
    End Sub

End Class
