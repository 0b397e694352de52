' Walks a folder tree, builds an XML report describing each file found, and writes it to a chosen
' path. The files can be limited to those whose extension matches a given list. GetFiles supplies
' FileInfo objects recursively. Each search method turns them into a temporary <xml> element,
' renumbers them as <result> elements inside a <search> root, writes the text, then reloads and
' rewrites it so the saved file is parsed, reformatted XML.
Imports System.IO
Imports System.Xml.Linq
Imports System.Windows.Forms
Namespace MyDLL
Public Class Search

    ''' <summary>
    ''' Keeps a file when its Extension equals one of the five arguments exactly, leading dot
    ''' included, so Ext1 ".txt" matches "notes.txt" while "txt" matches nothing. Unused slots
    ''' default to ".*", which is compared as literal text, not as a wildcard.
    ''' </summary>
    Public Sub SearchWithExt(ByVal startFolder As String, ByVal SaveLocation As String, ByVal Ext1 As String, Optional ByVal Ext2 As String = ".*", Optional ByVal Ext3 As String = ".*", Optional ByVal Ext4 As String = ".*", Optional ByVal Ext5 As String = ".*")

        ' The query is lazy: the directory scan and the GetFileText read for each matching file
        ' run only as the For Each below enumerates it.
        Dim files = From file In GetFiles(startFolder)
                    Where file.Extension = Ext1 Or file.Extension = Ext2 Or file.Extension = Ext3 Or file.Extension = Ext4 Or file.Extension = Ext5
                    Let fileText = GetFileText(file.FullName)
                    Select <xml>
                               <FullName><%= file.FullName %></FullName>
                               <Name><%= file.Name %></Name>
                               <Directory><%= file.DirectoryName %></Directory>
                               <Extension><%= file.Extension %></Extension>
                               <Created><%= file.CreationTime %></Created>
                               <Accessed><%= file.LastAccessTime %></Accessed>
                               <Modified><%= file.LastWriteTime %></Modified>
                           </xml>

        ' The RichTextBox serves only as a string buffer for the report and is disposed once the
        ' text is written.
        Dim report As New RichTextBox
        report.Text += "<search>" & vbCr & "<Type>Search</Type>" & vbCr
        ' Gives each result a 1-based id in enumeration order, so the third matched file becomes
        ' <result id="3">.
        Dim cntr As Integer = 0
        For Each el In files
            cntr += 1
            ' Copies the seven child elements from the intermediate <xml> element in a fixed
            ' order. Each axis query yields one element, because the projection above creates one
            ' of each.
            Dim x As XElement = <result id=<%= cntr %>>
                                    <%= From lvl1 In el.<FullName>
                                        Select lvl1
                                    %>
                                    <%= From lvl2 In el.<Name>
                                        Select lvl2
                                    %>
                                    <%= From lvl3 In el.<Directory>
                                        Select lvl3
                                    %>
                                    <%= From lvl4 In el.<Extension>
                                        Select lvl4
                                    %>
                                    <%= From lvl5 In el.<Created>
                                        Select lvl5
                                    %>
                                    <%= From lvl6 In el.<Accessed>
                                        Select lvl6
                                    %>
                                    <%= From lvl7 In el.<Modified>
                                        Select lvl7
                                    %>
                                </result>
            report.Text += x.ToString & vbCr
        Next
        report.Text += "</search>"
        ' Overwrites any existing file at SaveLocation rather than appending.
        My.Computer.FileSystem.WriteAllText(SaveLocation, report.Text, False)
        report.Dispose()
        Dim chck As XElement
        ' Reloading parses the hand-joined text, so a malformed report makes Load throw before the
        ' second write. Rewriting with ToString replaces the vbCr-separated text with indented
        ' XML.
        chck = XElement.Load(SaveLocation)
        My.Computer.FileSystem.WriteAllText(SaveLocation, chck.ToString, False)
    End Sub


    ''' <summary>
    ''' Builds the same report as SearchWithExt with no extension filter, so each file under
    ''' startFolder and its subfolders becomes a result.
    ''' </summary>
    Public Sub SearchAnyExt(ByVal startFolder As String, ByVal SaveLocation As String)

        Dim files = From file In GetFiles(startFolder)
                    Let fileText = GetFileText(file.FullName)
                    Select <xml>
                               <FullName><%= file.FullName %></FullName>
                               <Name><%= file.Name %></Name>
                               <Directory><%= file.DirectoryName %></Directory>
                               <Extension><%= file.Extension %></Extension>
                               <Created><%= file.CreationTime %></Created>
                               <Accessed><%= file.LastAccessTime %></Accessed>
                               <Modified><%= file.LastWriteTime %></Modified>
                           </xml>

        Dim report As New RichTextBox
        report.Text += "<search>" & vbCr & "<Type>Search</Type>" & vbCr
        Dim cntr As Integer = 0
        For Each el In files
            cntr += 1
            Dim x As XElement = <result id=<%= cntr %>>
                                    <%= From lvl1 In el.<FullName>
                                        Select lvl1
                                    %>
                                    <%= From lvl2 In el.<Name>
                                        Select lvl2
                                    %>
                                    <%= From lvl3 In el.<Directory>
                                        Select lvl3
                                    %>
                                    <%= From lvl4 In el.<Extension>
                                        Select lvl4
                                    %>
                                    <%= From lvl5 In el.<Created>
                                        Select lvl5
                                    %>
                                    <%= From lvl6 In el.<Accessed>
                                        Select lvl6
                                    %>
                                    <%= From lvl7 In el.<Modified>
                                        Select lvl7
                                    %>
                                </result>
            report.Text += x.ToString & vbCr
        Next
        report.Text += "</search>"
        My.Computer.FileSystem.WriteAllText(SaveLocation, report.Text, False)
        report.Dispose()
        Dim chck As XElement
        chck = XElement.Load(SaveLocation)
        My.Computer.FileSystem.WriteAllText(SaveLocation, chck.ToString, False)
    End Sub

    ''' <summary>
    ''' Returns String.Empty instead of throwing when the path does not exist, for example a file
    ''' deleted between listing and reading.
    ''' </summary>
    Public Function GetFileText(ByVal name As String) As String
        Dim res As String = String.Empty
        If File.Exists(name) Then
            res = File.ReadAllText(name)
        End If
        Return res
    End Function

    ''' <summary>
    ''' Recurses through every subfolder of root with the "*.*" pattern and wraps each path in a
    ''' FileInfo for the metadata the reports read.
    ''' </summary>
    Public Function GetFiles(ByVal root As String) As IEnumerable(Of FileInfo)
        Return From file In My.Computer.FileSystem.GetFiles( _
            root, FileIO.SearchOption.SearchAllSubDirectories, "*.*")
        Select New FileInfo(file)
    End Function
End Class
End Namespace
