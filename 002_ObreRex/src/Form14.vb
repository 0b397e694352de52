' Placeholder until the screen is written.
Public Class Form14
    Inherits System.Windows.Forms.Form
    Public Type As String
End Class
