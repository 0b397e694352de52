''' <summary>
''' File > Email. Sends through the SMTP host on Form1's Options tab (TextBox8, port 25), from
''' the address in TextBox9 under the name in TextBox10.
''' </summary>
Public Class Form8

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Using Message As New System.Net.Mail.MailMessage
                ' MailAddress and To.Add throw on an empty or malformed address. To.Add takes
                ' several addresses separated by commas.
                Message.From = New System.Net.Mail.MailAddress(Form1.TextBox9.Text, Form1.TextBox10.Text)
                Message.To.Add(TextBox1.Text)
                Message.Subject = TextBox2.Text
                Message.Body = RichTextBox1.Text
                Using Client As New System.Net.Mail.SmtpClient(Form1.TextBox8.Text)
                    Client.Send(Message)
                End Using
            End Using
            MsgBox("Email Sent!")
        Catch ex As Exception
            MsgBox("Sending of Email Failed! " & ex.Message)
        End Try
    End Sub

End Class
