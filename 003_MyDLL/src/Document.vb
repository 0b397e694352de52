Namespace MyDLL
Public Class Document

    ''' <summary>
    ''' Shows the file at Address in Box as indented XML. A missing or badly formed file leaves
    ''' Box as it was.
    ''' </summary>
    Public Sub FormatDoc(ByVal Address As String, ByVal Box As Object)
        Try
            Dim Doc As XDocument = XDocument.Load(Address)
            Box.Text = Doc.ToString
        Catch ex As Exception
            MsgBox("Document Formatting Failed!", , "Document Formatting")
        End Try
    End Sub

End Class
End Namespace
