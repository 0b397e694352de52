' Six public methods save or load an editor's text as .xml, .xaml or .html files on disk, and each
' follows the same two steps. First, when FormAdd is True, a folder is built from the option combo
' box's selection and written into the address box. Then the address box text, whether just built
' or typed by the user, is read back as the target folder. Save methods write the source control's
' Text there, and open methods fill a rich text box from the file. Controls are passed as Object,
' so their members are resolved at run time.
Imports System.IO, System.Text
Namespace MyDLL
Public Class SaveOpen
    ''' <summary>
    ''' When True, every method overwrites the address box with a folder derived from the combo box;
    ''' when False, whatever address the box already holds is used as is.
    ''' </summary>
    Public FormAdd As Boolean = True
    ''' <summary>
    ''' Builds the folder, then writes FileName plus ".xml" into it, creating the folder first when
    ''' it is missing.
    ''' </summary>
    Public Sub SaveXml(ByVal OptComboBox As Object, ByVal DriveText As String, ByVal AddressBox As Object, ByVal DriveLetter As String, ByVal Folders As String, ByVal DesktopText As String, ByVal MyDocsText As String, ByVal FileName As String, ByVal Source As Object)
        If FormAdd = True Then
            Dim Deskvar As String = ""
            ' The three checks are separate Ifs rather than ElseIf, so if two option texts were
            ' equal the later match wins, and if none matches Deskvar stays empty. Example: drive
            ' letter "D" and folders "Work" give "D:\Work\".
            If OptComboBox.SelectedItem = DriveText Then Deskvar = DriveLetter & ":\" & Folders & "\"
            If OptComboBox.SelectedItem = DesktopText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & Folders & "\"
            If OptComboBox.SelectedItem = MyDocsText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & Folders & "\"
            ' The address box is the hand-off point: the next lines read the folder back from it
            ' rather than from Deskvar.
            AddressBox.Text = Deskvar
        End If
        Dim Address As String
        Address = AddressBox.Text
        ' An empty address, as left when no option matched, fails this check and goes to the
        ' create branch, where CreateDirectory raises and the message box is shown.
        If My.Computer.FileSystem.DirectoryExists(Address) = True Then
            Try
                Dim PathX As String
                ' A built address already ends in a backslash, so "D:\Work\" with file "notes"
                ' yields "D:\Work\\notes.xml".
                PathX = Address & "\" & FileName & ".xml"
                ' Append is False, so an existing file of the same name is replaced; no encoding
                ' is passed here, so WriteAllText's default encoding applies.
                My.Computer.FileSystem.WriteAllText(PathX, Source.Text, False)
            Catch
                ' Any failure in the write, not only a bad file name, lands here and is reported
                ' only by this message; nothing is rethrown.
                MsgBox("Please enter a File Name and Extension", , "Welvera's XML Office")
            End Try
        Else
            Try
                ' Creates the whole missing path, including any intermediate folders, before the
                ' write.
                My.Computer.FileSystem.CreateDirectory(Address)
                Dim Path As String
                Path = Address & "\" & FileName & ".xml"
                ' This branch writes with Encoding.Unicode (UTF-16), the encoding the open methods
                ' read with.
                My.Computer.FileSystem.WriteAllText(Path, Source.Text, False, Encoding.Unicode)
            Catch
                MsgBox("Please enter a File Name", , "Welvera's XML Office")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same steps as SaveXml, differing only in the ".xaml" extension.
    ''' </summary>
    Public Sub SaveXaml(ByVal OptComboBox As Object, ByVal DriveText As String, ByVal AddressBox As Object, ByVal DriveLetter As String, ByVal Folders As String, ByVal DesktopText As String, ByVal MyDocsText As String, ByVal FileName As String, ByVal Source As Object)
        If FormAdd = True Then
            Dim Deskvar As String = ""
            If OptComboBox.SelectedItem = DriveText Then Deskvar = DriveLetter & ":\" & Folders & "\"
            If OptComboBox.SelectedItem = DesktopText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & Folders & "\"
            If OptComboBox.SelectedItem = MyDocsText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & Folders & "\"
            AddressBox.Text = Deskvar
        End If
        Dim Address As String
        Address = AddressBox.Text
        If My.Computer.FileSystem.DirectoryExists(Address) = True Then
            Try
                Dim PathX As String
                PathX = Address & "\" & FileName & ".xaml"
                My.Computer.FileSystem.WriteAllText(PathX, Source.Text, False)
            Catch
                MsgBox("Please enter a File Name and Extension", , "Welvera's XML Office")
            End Try
        Else
            Try
                My.Computer.FileSystem.CreateDirectory(Address)
                Dim Path As String
                Path = Address & "\" & FileName & ".xaml"
                My.Computer.FileSystem.WriteAllText(Path, Source.Text, False, Encoding.Unicode)
            Catch
                MsgBox("Please enter a File Name", , "Welvera's XML Office")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Loads FileName plus ".xml" from the derived folder into the rich text box, decoding it as
    ''' UTF-16.
    ''' </summary>
    Public Sub OpenXml(ByVal OptComboBox As Object, ByVal DriveText As String, ByVal AddressBox As Object, ByVal DriveLetter As String, ByVal Folders As String, ByVal DesktopText As String, ByVal MyDocsText As String, ByVal FileName As String, ByVal RichTextBox As Object)
        If FormAdd = True Then
            Dim Deskvar As String = ""
            If OptComboBox.SelectedItem = DriveText Then Deskvar = DriveLetter & ":\" & Folders & "\"
            If OptComboBox.SelectedItem = DesktopText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & Folders & "\"
            If OptComboBox.SelectedItem = MyDocsText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & Folders & "\"
            AddressBox.Text = Deskvar
        End If
        Dim Address As String
        Address = AddressBox.Text
        Try
            ' Clearing happens before the existence check, so a missing file leaves the box empty
            ' rather than still showing the previous text.
            RichTextBox.Clear()
            Dim Path As String = Address & "\" & FileName & ".xml"
            ' A missing file is reported by a message rather than by an exception, so the Catch
            ' below only sees errors from clearing, reading or assigning.
            If My.Computer.FileSystem.FileExists(Path) Then
                Dim Reader As String = My.Computer.FileSystem.ReadAllText(Path, System.Text.Encoding.Unicode)
                RichTextBox.Text = Reader
            Else
                MsgBox("The file requested does not exist", , "Welvera's XML Office")
            End If
        Catch
            ' Any such exception is swallowed after this message, so callers cannot tell a failed
            ' load from a successful one.
            MsgBox("Please enter a File Name", , "Welvera's XML Office")
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as OpenXml, reading the ".xaml" file.
    ''' </summary>
    Public Sub OpenXaml(ByVal OptComboBox As Object, ByVal DriveText As String, ByVal AddressBox As Object, ByVal DriveLetter As String, ByVal Folders As String, ByVal DesktopText As String, ByVal MyDocsText As String, ByVal FileName As String, ByVal RichTextBox As Object)
        If FormAdd = True Then
            Dim Deskvar As String = ""
            If OptComboBox.SelectedItem = DriveText Then Deskvar = DriveLetter & ":\" & Folders & "\"
            If OptComboBox.SelectedItem = DesktopText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & Folders & "\"
            If OptComboBox.SelectedItem = MyDocsText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & Folders & "\"
            AddressBox.Text = Deskvar
        End If
        Dim Address As String
        Address = AddressBox.Text
        Try
            RichTextBox.Clear()
            Dim Path As String = Address & "\" & FileName & ".xaml"
            If My.Computer.FileSystem.FileExists(Path) Then
                Dim Reader As String = My.Computer.FileSystem.ReadAllText(Path, System.Text.Encoding.Unicode)
                RichTextBox.Text = Reader
            Else
                MsgBox("The file requested does not exist", , "Welvera's XML Office")
            End If
        Catch
            MsgBox("Please enter a File Name", , "Welvera's XML Office")
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as SaveXml, writing FileName plus ".html".
    ''' </summary>
    Public Sub SaveHtml(ByVal OptComboBox As Object, ByVal DriveText As String, ByVal AddressBox As Object, ByVal DriveLetter As String, ByVal Folders As String, ByVal DesktopText As String, ByVal MyDocsText As String, ByVal FileName As String, ByVal Source As Object)
        If FormAdd = True Then
            Dim Deskvar As String = ""
            If OptComboBox.SelectedItem = DriveText Then Deskvar = DriveLetter & ":\" & Folders & "\"
            If OptComboBox.SelectedItem = DesktopText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & Folders & "\"
            If OptComboBox.SelectedItem = MyDocsText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & Folders & "\"
            AddressBox.Text = Deskvar
        End If
        Dim Address As String
        Address = AddressBox.Text
        If My.Computer.FileSystem.DirectoryExists(Address) = True Then
            Try
                Dim PathX As String
                PathX = Address & "\" & FileName & ".html"
                My.Computer.FileSystem.WriteAllText(PathX, Source.Text, False)
            Catch
                MsgBox("Please enter a File Name and Extension", , "Welvera's XML Office")
            End Try
        Else
            Try
                My.Computer.FileSystem.CreateDirectory(Address)
                Dim Path As String
                Path = Address & "\" & FileName & ".html"
                My.Computer.FileSystem.WriteAllText(Path, Source.Text, False, Encoding.Unicode)
            Catch
                MsgBox("Please enter a File Name", , "Welvera's XML Office")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same steps as OpenXml, reading FileName plus ".html" with UTF-16 decoding.
    ''' </summary>
    Public Sub OpenHtml(ByVal OptComboBox As Object, ByVal DriveText As String, ByVal AddressBox As Object, ByVal DriveLetter As String, ByVal Folders As String, ByVal DesktopText As String, ByVal MyDocsText As String, ByVal FileName As String, ByVal RichTextBox As Object)
        If FormAdd = True Then
            Dim Deskvar As String = ""
            If OptComboBox.SelectedItem = DriveText Then Deskvar = DriveLetter & ":\" & Folders & "\"
            If OptComboBox.SelectedItem = DesktopText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & Folders & "\"
            If OptComboBox.SelectedItem = MyDocsText Then Deskvar = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & Folders & "\"
            AddressBox.Text = Deskvar
        End If
        Dim Address As String
        Address = AddressBox.Text
        Try
            RichTextBox.Clear()
            Dim Path As String = Address & "\" & FileName & ".html"
            If My.Computer.FileSystem.FileExists(Path) Then
                Dim Reader As String = My.Computer.FileSystem.ReadAllText(Path, System.Text.Encoding.Unicode)
                RichTextBox.Text = Reader
            Else
                MsgBox("The file requested does not exist", , "Welvera's XML Office")
            End If
        Catch
            ' An exception such as an unreadable path is shown with this file-name message and not
            ' passed on.
            MsgBox("Please enter a File Name", , "Welvera's XML Office")
        End Try
    End Sub
End Class
End Namespace
