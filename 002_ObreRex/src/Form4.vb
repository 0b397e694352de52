' Placeholder until the screen is written.
Public Class Form4
    Inherits System.Windows.Forms.Form
    Friend WithEvents CheckBox1 As New System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As New System.Windows.Forms.CheckBox
End Class
