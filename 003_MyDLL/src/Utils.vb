' Thin wrappers over My.Computer.FileSystem that read or write whole text files, where append
' chooses between extending and replacing the file.
Imports System.IO
Namespace MyDLL
Public Class Utils

    Public Function ReadAllText(ByVal file As String)
        Return My.Computer.FileSystem.ReadAllText(file)
    End Function
    Public Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean)
        My.Computer.FileSystem.WriteAllText(file,text,append)
        
    End Sub

End Class
End Namespace
