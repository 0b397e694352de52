' Placeholder until the screen is written.
Public Class Form15
    Inherits System.Windows.Forms.Form
    Friend WithEvents ToolStripTextBox1 As New System.Windows.Forms.ToolStripTextBox
    Public Sub Nav()
    End Sub
End Class
