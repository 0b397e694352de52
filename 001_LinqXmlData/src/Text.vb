' Saves a RichTextBox to Address as plain text or RTF, chosen by a string argument, after creating
' the parent folder when the file does not yet exist.
Imports System.IO


Public Class Text

    Public rtb As New RichTextBox
    Public Address As String = ""


    Public Sub Save(ByVal rtftxt As String)
        Dim InBaseName As String
        Dim c, BaseIndex As Integer
        Try
            If Not My.Computer.FileSystem.FileExists(Address) Then
                BaseIndex = 0
                For c = 0 To Address.Length - 1
                    If Address.Chars(c) = "\" Then
                        BaseIndex = c
                    End If
                Next
                InBaseName = ""
                ' Copies Address up to its last backslash, so "D:\Notes\x.rtf" yields "D:\Notes\";
                ' without a backslash only the first character is used.
                For c = 0 To BaseIndex
                    InBaseName += Address.Chars(c)
                Next
                If Not My.Computer.FileSystem.DirectoryExists(InBaseName) Then
                    My.Computer.FileSystem.CreateDirectory(InBaseName)
                End If
            End If
            ' "rtf" selects RTF; "txt" and any other value save plain text.
            If rtftxt = "txt" Then
                rtb.SaveFile(Address, RichTextBoxStreamType.PlainText)
            Else
                If rtftxt = "rtf" Then
                    rtb.SaveFile(Address, RichTextBoxStreamType.RichText)
                Else
                    rtb.SaveFile(Address, RichTextBoxStreamType.PlainText)
                End If
            End If
        Catch ex As Exception
            MsgBox("File Saving has Failed")
        End Try
    End Sub


End Class
