''' <summary>
''' File > Browser, and Form10's Save Html and Open in Browser, which sets ToolStripTextBox1 and
''' calls Nav.
''' </summary>
Public Class Form15

    ''' <summary>
    ''' Goes to the address in ToolStripTextBox1, a web address or a file path.
    ''' </summary>
    Public Sub Nav()
        WebBrowser1.Navigate(ToolStripTextBox1.Text)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Nav()
    End Sub

End Class
