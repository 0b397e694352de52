''' <summary>
''' Empty form class with no fields, handlers or behaviour of its own.
''' </summary>
Public Class Form17

End Class
