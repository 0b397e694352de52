''' <summary>
''' Form2's Query Window: shows the contact whose ID is in Form2's Query ID box (TextBox11), read
''' from the file open in Form1.
''' </summary>
Public Class Form12
    Dim ContactsClass As New LinqXmlData.Contacts

    ''' <summary>
    ''' Form2 calls Show on every Query Window click, also while this form is open, so each call
    ''' reads the record again.
    ''' </summary>
    Public Shadows Sub Show()
        MyBase.Show()
        LoadData()
    End Sub

    Public Sub LoadData()
        Try
            Me.Text = "Query Window - ID " & Form2.TextBox11.Text
            ContactsClass.LoadData(Form2.TextBox11.Text, Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
            TextBox1.Text = ContactsClass.Title
            TextBox2.Text = ContactsClass.Name
            TextBox3.Text = ContactsClass.Surname
            TextBox4.Text = ContactsClass.Email1
            TextBox5.Text = ContactsClass.Email2
            TextBox6.Text = ContactsClass.Email3
            TextBox7.Text = ContactsClass.Tel1
            TextBox8.Text = ContactsClass.Tel2
            TextBox9.Text = ContactsClass.PrevID
        Catch ex As Exception
            ' A missing file or an ID that is not a number ends here, as in Form2.
            MsgBox("No file has been loaded.")
        End Try
    End Sub

End Class
