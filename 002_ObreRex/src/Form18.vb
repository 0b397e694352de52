''' <summary>
''' Runs a file search through MyDLL.Search and opens a chosen result in an editor form. Button1
''' hands the directory in TextBox1, which is copied from Form1 on load, to Search.SearchWithExt
''' along with the results path My Documents\XMLO\search.t.xml. It then points Form13 at that file
''' and shows it as a table. Button2 reads the same file, finds the result whose id equals TextBox2,
''' and opens it in Form1, Form13 or Form10 according to its extension.
''' </summary>
Public Class Form18
    Private Search As New MyDLL.Search

    Private Sub Form18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Form1.TextBox13.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim DirStr As String
            DirStr = TextBox1.Text
            Search.SearchWithExt(DirStr, My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\XMLO\search.t.xml", ".xml", ".txt", ".rtf", ".*", ".*")
            Form13.Show()
            ' These three values mirror the pieces of the results path, so Form13 is pointed at
            ' the same file.
            Form13.ComboBox1.SelectedItem = "My Documents"
            Form13.TextBox2.Text = "XMLO"
            Form13.TextBox3.Text = "search"
            Form13.Open()
            Form13.ViewTable()
        Catch ex As Exception
            MsgBox("Failure")
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim FileID As String = TextBox2.Text
            Dim SearchDoc As XElement = XElement.Load(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\XMLO\search.t.xml")
            ' Each query wraps the matching result's child element in Root, and CStr returns its
            ' text; that text is empty when no id matches, so no branch below runs.
            Dim name_query = <Root><%= From el In SearchDoc.Elements("result") Where CStr(el.Attribute("id")) = FileID Select el.Elements("Name") %></Root>
            Dim dr_query = <Root><%= From el In SearchDoc.Elements("result") Where CStr(el.Attribute("id")) = FileID Select el.Elements("Directory") %></Root>
            Dim ext_query = <Root><%= From el In SearchDoc.Elements("result") Where CStr(el.Attribute("id")) = FileID Select el.Elements("Extension") %></Root>
            Dim Name As String = CStr(name_query)
            Dim DR As String = CStr(dr_query)
            Dim DRx As String = DR & "\"
            Dim Ext As String = CStr(ext_query)
            If Ext = ".xml" Then
                ' Splitting "notes.t.xml" gives notes, t, xml, so the "t" branch opens it in
                ' Form13, while "data.xml" goes to Form1; a name with no dot makes NameParts(1)
                ' throw and shows Failure.
                Dim NameParts() As String = Name.Split(".")
                Dim Namex As String = NameParts(0)
                If NameParts(1) = "xml" Then
                    Form1.CheckBox1.CheckState = CheckState.Checked
                    Form1.CheckBox7.CheckState = CheckState.Checked
                    Form1.TextBox3.Text = Namex
                    Form1.TextBox7.Text = DRx
                    Form13.Close()
                    Form14.Close()
                    Form1.Open()
                ElseIf NameParts(1) = "t" Then
                    Form13.Close()
                    Form14.Close()
                    ' Closing and then reshowing the default Form13 instance yields a new form
                    ' before its fields are set.
                    Form13.Show()
                    Form13.CheckBox7.CheckState = CheckState.Checked
                    Form13.TextBox3.Text = Namex
                    Form13.TextBox7.Text = DRx
                    Form13.Open()
                End If
            ElseIf Ext = ".rtf" Then
                Dim NameParts() As String = Name.Split(".")
                ' Only the text before the first dot is kept, so "a.b.rtf" passes "a".
                Dim Namex As String = NameParts(0)
                Form13.Close()
                Form14.Close()
                Form10.Show()
                Form10.CheckBox7.CheckState = CheckState.Checked
                Form10.TextBox3.Text = Namex
                Form10.TextBox7.Text = DRx
                Form10.OpenRtf()
            ElseIf Ext = ".txt" Then
                Dim NameParts() As String = Name.Split(".")
                Dim Namex As String = NameParts(0)
                Form13.Close()
                Form14.Close()
                Form10.Show()
                Form10.CheckBox7.CheckState = CheckState.Checked
                Form10.TextBox3.Text = Namex
                Form10.TextBox7.Text = DRx
                Form10.OpenTxt()
            End If
        Catch ex As Exception
            MsgBox("Failure")
        End Try
    End Sub

End Class
