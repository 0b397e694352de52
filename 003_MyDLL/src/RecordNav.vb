Namespace MyDLL
''' <summary>
''' The record toolbar of the database forms. Each method only sets the ID box; the form then loads
''' the record it shows.
''' </summary>
Public Class RecordNav

    Public Sub GoToFirst(ByVal IDBox As Object)
        IDBox.Text = "1"
    End Sub

    Public Sub PrevRec(ByVal IDBox As Object)
        Dim ID As Integer = CInt(IDBox.Text) - 1
        If ID < 1 Then ID = 1
        IDBox.Text = CStr(ID)
    End Sub

    Public Sub NextRec(ByVal IDBox As Object)
        IDBox.Text = CStr(CInt(IDBox.Text) + 1)
    End Sub

    ''' <summary>
    ''' Puts the Counter/Count of the XML file at Address in the ID box.
    ''' </summary>
    Public Sub GoToLast(ByVal IDBox As Object, ByVal Address As String)
        Dim Doc As XElement = XElement.Load(Address)
        IDBox.Text = CStr(New XElement("Root", From el In Doc.Elements("Counter").Elements("Count") Select el))
    End Sub

End Class
End Namespace
