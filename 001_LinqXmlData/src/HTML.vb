' Saves the text of a RichTextBox to the path in Address, then reloads that file as XML and writes
' it back reformatted. Set rtb and Address before calling Save; each of the two steps reports its
' own failure by message box.
Imports System.Xml
Imports System.Xml.Linq

Public Class Html

    Public rtb As New RichTextBox
    Public Address As String = ""


    Public Sub Save()

        Dim InBaseName As String
        Dim c, BaseIndex As Integer
        Try
            If Not My.Computer.FileSystem.FileExists(Address) Then
                BaseIndex = 0
                ' Keeps the index of the last backslash: "C:\Data\a.xml" gives 7, so the folder is
                ' "C:\Data\". An empty Address throws and shows the save-failed message.
                For c = 0 To Address.Length - 1
                    If Address.Chars(c) = "\" Then
                        BaseIndex = c
                    End If
                Next
                InBaseName = ""
                For c = 0 To BaseIndex
                    InBaseName += Address.Chars(c)
                Next
                If Not My.Computer.FileSystem.DirectoryExists(InBaseName) Then
                    My.Computer.FileSystem.CreateDirectory(InBaseName)
                End If
            End If
            My.Computer.FileSystem.WriteAllText(Address, rtb.Text, False)
        Catch ex As Exception
            MsgBox("File Saving has Failed")

        End Try


        'this is the part that gives the xml
        Try
            Dim settings As New XmlReaderSettings()
            settings.IgnoreWhitespace = True
            settings.DtdProcessing = DtdProcessing.Parse
            settings.MaxCharactersFromEntities = 10000000
            settings.XmlResolver = Nothing
            Dim valXml As XElement
            Using reader As XmlReader = XmlReader.Create(Address, settings)
                valXml = XElement.Load(reader)
            End Using
            My.Computer.FileSystem.WriteAllText(Address, valXml.ToString(), False)
        Catch ex As Exception
            MsgBox("The document is not well-formed xml")
        End Try

    End Sub


End Class
