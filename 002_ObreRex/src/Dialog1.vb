''' <summary>
''' Form10's HTML > Choose Design. OK replaces the HTML editor's text with an empty page in the
''' chosen design; Cancel leaves the editor and Form10.Footer as they are.
''' </summary>
Public Class Dialog1

    Private Sub Dialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The items are in the order of Form10's designs: CSSSel, DefCSS07, DefCSSTah, IconCSS.
        Dim Style As XElement = Form10.CSSSel
        Form10.Footer = ""
        Select Case ComboBox1.SelectedIndex
            Case 1
                Style = Form10.DefCSS07
            Case 2
                Style = Form10.DefCSSTah
            Case 3
                Style = Form10.IconCSS
                Form10.Footer = Form10.ICONFooter
        End Select
        ' A copy of the style, so Form10's element is not moved into this head.
        Dim Head As XElement = <head>
                                   <title><%= Form10.TextBox3.Text %></title>
                                   <%= New XElement(Style) %>
                               </head>
        ' The footer is HTML text, so the body is written as text around it.
        Form10.RichTextBox2.Text = "<html>" & vbCr & Head.ToString & vbCr & "<body>" & vbCr & vbCr & _
            Form10.Footer & vbCr & "</body>" & vbCr & "</html>"
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
