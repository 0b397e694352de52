''' <summary>
''' A text and HTML editor form that saves and opens the contents of RichTextBox1 as .rtf or .txt
''' files, renders XML data files as plain-text reports, prints, and saves or opens HTML in
''' RichTextBox2 through the MyDLL helpers. Each rtf/txt save or open first reads CheckBox7 into
''' FormAdd and, when it is unchecked, rebuilds the folder in TextBox7 from ComboBox1, TextBox1 and
''' TextBox2. Button1 loads the XML file named by Form1's TextBox7 and TextBox3, reads its Type
''' element and hands off to one DocLoad method, which reloads the same file and writes the report.
''' Most reports go through DocLoadRecords and DocField, which pick field elements by their id
''' attribute. Printing saves the text to print.txt, ReadFile loads it into stringToPrint, and the
''' PrintPage handler consumes that string one page at a time.
''' </summary>
Public Class Form10
    ''' <summary>
    ''' Reset from CheckBox7 at the start of every rtf/txt save and open. True (box unchecked)
    ''' rebuilds TextBox7 from the combo box; False keeps TextBox7 exactly as the user typed it.
    ''' </summary>
    Public FormAdd As Boolean = True
    ''' <summary>
    ''' Renders a file into a given rich text box. It is used both for the XML addenda in
    ''' DocLoadDocument and for the HTML view in FormatDoc.
    ''' </summary>
    Dim xmldoc As New MyDLL.Document
    ''' <summary>
    ''' Does the HTML save and open. It carries its own FormAdd flag, which the HTML methods set
    ''' from CheckBox7 instead of this form's FormAdd.
    ''' </summary>
    Dim SaveOpen As New MyDLL.SaveOpen
    ''' <summary>
    ''' Written as a VB XML literal, so the stylesheet is an XElement and each &amp;#9; entity
    ''' becomes a tab in its text. Unlike the next three styles, it has no span rule and does not
    ''' centre div.
    ''' </summary>
    Public CSSSel As XElement = <style type="text/css">
        
    body
    {
        background-color:white;
    }
    
    p
    {
        font-family:Calibri;
        font-size:11pt;
    }
    
    a
    {
    &#9;color:black;
    }
    
    div
    {
        font-family:Cambria;
        font-size:24pt;
        color:navy;
        font-style:normal;
    }
    
    b
    {
    &#9;color:Navy;
    }
    
    </style>

    ''' <summary>
    ''' Same rules as CSSSel plus a Calibri span rule, and div text is centred.
    ''' </summary>
    Public DefCSS07 As XElement = <style type="text/css">
    
body
{
    background-color:white;
}

span
{
    font-family:Calibri;
    font-size:11pt;
}

p
{
    font-family:Calibri;
    font-size:11pt;
}

a
{
&#9;color:black;
}

div
{
    font-family:Cambria;
    font-size:24pt;
    color:navy;
    font-style:normal;
    text-align:center;
}

b
{
&#9;color:Navy;
}

</style>

    ''' <summary>
    ''' Same layout as DefCSS07, but every font is Tahoma.
    ''' </summary>
    Public DefCSSTah As XElement = <style type="text/css">

body
{
    background-color:white;
}

span
{
    font-family:Tahoma;
    font-size:11pt;
}

p
{
    font-family:Tahoma;
    font-size:11pt;
}

a
{
&#9;color:black;
}

div
{
    font-family:Tahoma;
    font-size:24pt;
    color:navy;
    font-style:normal;
    text-align:center;
}

b
{
&#9;color:Navy;
}

</style>

    ''' <summary>
    ''' Tahoma like DefCSSTah, but the div is 20pt black and not centred, and links are green.
    ''' </summary>
    Public IconCSS As XElement = <style type="text/css">
    
body
{
    background-color:white;
}

p
{
    font-family:Tahoma;
    font-size:11pt;
}

span
{
    font-family:Tahoma;
    font-size:11pt;
}

a
{
&#9;color:green;
}

div
{
    font-family:Tahoma;
    font-size:20pt;
    color:black;
    font-style:normal;
}

b
{
&#9;color:black;
}

</style>

    Public Footer As String = ""

    ''' <summary>
    ''' An HTML fragment whose lines are joined with vbCr. The outer span's negative letter-spacing
    ''' pulls the five separately coloured 18pt letters together into one word.
    ''' </summary>
    Public ICONFooter As String = "<br/>" & vbCr & "<br />" & vbCr & _
        "<span style=""letter-spacing:-4px;"">" & vbCr & _
        "<span style=""color:#A52A2A; font-family:Comic Sans MS; font-size:18pt;"">z</span>" & vbCr & _
        "<span style=""color:#FF8C00; font-family:Comic Sans MS; font-size:18pt;"">e</span>" & vbCr & _
        "<span style=""color:red; font-family:Comic Sans MS; font-size:18pt;"">l</span>" & vbCr & _
        "<span style=""color:#FFA500; font-family:Comic Sans MS; font-size:18pt;"">o</span>" & vbCr & _
        "<span style=""color:green; font-family:Comic Sans MS; font-size:18pt;"">.</span>" & vbCr & _
        "</span>" & vbCr & _
        "<span>" & vbCr & _
        "<b><i>W</i></b><a href=""http://www.zelo.example"">www.zelo.example</a>" & vbCr & _
        "<b><i>A</i></b>  1 Sample Street, Sample Town, ST 0000, Exampleland" & vbCr & _
        "<b><i>T</i></b>  (+000) 00 000000" & vbCr & _
        "<b><i>F</i></b>  (+000) 00 000001" & vbCr & _
        "</span>"

    ''' <summary>
    ''' Copies the location choice and file name from Form1's default instance, so the editor opens
    ''' on the same folder and file that Form1 shows.
    ''' </summary>
    Private Sub Form10_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ActionLabel.Text = "Program Loaded"
        TabControl1.SelectTab(0)
        ComboBox1.SelectedItem = Form1.ComboBox1.SelectedItem
        TextBox2.Text = Form1.TextBox2.Text
        TextBox3.Text = Form1.TextBox3.Text
        TextBox1.Text = Form1.TextBox1.Text
    End Sub

    Public Sub SaveRtf()
        If CheckBox7.Checked = True Then
            FormAdd = False
        Else
            FormAdd = True
        End If
        ActionLabel.Text = "Saving File"
        Me.Text = "Text and HTML Editor - " & TextBox3.Text
        ' If the combo box holds none of the three items, TextBox7 keeps its earlier text. With
        ' Drive, TextBox1 "D" and TextBox2 "Notes", TextBox7 becomes "D:\Notes\" and the file name
        ' is appended after one more backslash.
        If FormAdd = True Then
            If ComboBox1.SelectedItem = "Drive" Then
                TextBox7.Text = (TextBox1.Text & ":\" & TextBox2.Text & "\")
            End If
            If ComboBox1.SelectedItem = "Desktop" Then
                TextBox7.Text = (My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & TextBox2.Text & "\")
            End If
            If ComboBox1.SelectedItem = "My Documents" Then
                TextBox7.Text = (My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & TextBox2.Text & "\")
            End If
        End If
        Dim path As String = TextBox7.Text
        ' Creates the folder only when it is missing. Any exception from creating the folder or
        ' saving is reported as a file-name problem, whatever its real cause.
        If My.Computer.FileSystem.DirectoryExists(path) = True Then
            Try
                Dim atpath As String = path & "\" & TextBox3.Text & ".rtf"
                ' RichText keeps formatting, and an existing file of that name is overwritten.
                RichTextBox1.SaveFile(atpath, RichTextBoxStreamType.RichText)
            Catch
                MsgBox("Please enter a File Name and Extension")
            End Try
        Else
            Try
                My.Computer.FileSystem.CreateDirectory(path)
                Dim atpath As String = path & "\" & TextBox3.Text & ".rtf"
                RichTextBox1.SaveFile(atpath, RichTextBoxStreamType.RichText)
            Catch
                MsgBox("Please enter a File Name")
            End Try
        End If
        ' Reached even after a failure, because both catches swallow the exception.
        ActionLabel.Text = "Ready"
    End Sub

    Private Sub RtfToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RtfToolStripMenuItem1.Click
        SaveRtf()
    End Sub

    ''' <summary>
    ''' Same folder logic and error handling as SaveRtf, but writes the .txt file.
    ''' </summary>
    Public Sub SaveTxt()
        If CheckBox7.Checked = True Then
            FormAdd = False
        Else
            FormAdd = True
        End If
        ActionLabel.Text = "Saving File"
        Me.Text = "Text and HTML Editor - " & TextBox3.Text
        If FormAdd = True Then
            If ComboBox1.SelectedItem = "Drive" Then
                TextBox7.Text = (TextBox1.Text & ":\" & TextBox2.Text & "\")
            End If
            If ComboBox1.SelectedItem = "Desktop" Then
                TextBox7.Text = (My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & TextBox2.Text & "\")
            End If
            If ComboBox1.SelectedItem = "My Documents" Then
                TextBox7.Text = (My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & TextBox2.Text & "\")
            End If
        End If
        Dim path As String = TextBox7.Text
        If My.Computer.FileSystem.DirectoryExists(path) = True Then
            Try
                Dim atpath As String = path & "\" & TextBox3.Text & ".txt"
                ' PlainText drops all formatting and writes only the text.
                RichTextBox1.SaveFile(atpath, RichTextBoxStreamType.PlainText)
            Catch
                MsgBox("Please enter a File Name and Extension")
            End Try
        Else
            Try
                My.Computer.FileSystem.CreateDirectory(path)
                Dim atpath As String = path & "\" & TextBox3.Text & ".txt"
                RichTextBox1.SaveFile(atpath, RichTextBoxStreamType.PlainText)
            Catch
                MsgBox("Please enter a File Name")
            End Try
        End If
        ActionLabel.Text = "Ready"
    End Sub


    Private Sub TxtToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtToolStripMenuItem1.Click
        SaveTxt()
    End Sub

    ''' <summary>
    ''' Same folder logic as the save methods; reads the .rtf file back into RichTextBox1.
    ''' </summary>
    Public Sub OpenRtf()
        If CheckBox7.Checked = True Then
            FormAdd = False
        Else
            FormAdd = True
        End If
        ActionLabel.Text = "Opening File"
        Me.Text = "Text and HTML Editor - " & TextBox3.Text
        If FormAdd = True Then
            If ComboBox1.SelectedItem = "Drive" Then
                TextBox7.Text = (TextBox1.Text & ":\" & TextBox2.Text & "\")
            End If
            If ComboBox1.SelectedItem = "Desktop" Then
                TextBox7.Text = (My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & TextBox2.Text & "\")
            End If
            If ComboBox1.SelectedItem = "My Documents" Then
                TextBox7.Text = (My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & TextBox2.Text & "\")
            End If
        End If
        Dim path As String = TextBox7.Text
        Try
            ' The box is cleared before the existence check, so a missing file leaves it empty.
            RichTextBox1.Clear()
            Dim atpath As String = path & "\" & TextBox3.Text & ".rtf"
            ' Checking first turns a missing file into a message instead of an exception. A
            ' malformed path or an unreadable file still lands in the catch.
            If My.Computer.FileSystem.FileExists(atpath) Then
                RichTextBox1.LoadFile(atpath, RichTextBoxStreamType.RichText)
            Else
                MsgBox("The file requested does not exist")
            End If
        Catch
            MsgBox("Please enter a File Name")
        End Try
        ActionLabel.Text = "Ready"
    End Sub


    Private Sub RtfToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RtfToolStripMenuItem.Click
        OpenRtf()
    End Sub


    ''' <summary>
    ''' The .txt counterpart of OpenRtf, loading the file as plain text.
    ''' </summary>
    Public Sub OpenTxt()
        If CheckBox7.Checked = True Then
            FormAdd = False
        Else
            FormAdd = True
        End If
        ActionLabel.Text = "Opening File"
        Me.Text = "Text and HTML Editor - " & TextBox3.Text
        If FormAdd = True Then
            If ComboBox1.SelectedItem = "Drive" Then
                TextBox7.Text = (TextBox1.Text & ":\" & TextBox2.Text & "\")
            End If
            If ComboBox1.SelectedItem = "Desktop" Then
                TextBox7.Text = (My.Computer.FileSystem.SpecialDirectories.Desktop & "\" & TextBox2.Text & "\")
            End If
            If ComboBox1.SelectedItem = "My Documents" Then
                TextBox7.Text = (My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & TextBox2.Text & "\")
            End If
        End If
        Dim path As String = TextBox7.Text
        Try
            RichTextBox1.Clear()
            Dim atpath As String = path & "\" & TextBox3.Text & ".txt"
            If My.Computer.FileSystem.FileExists(atpath) Then
                RichTextBox1.LoadFile(atpath, RichTextBoxStreamType.PlainText)
            Else
                MsgBox("The file requested does not exist")
            End If
        Catch
            MsgBox("Please enter a File Name")
        End Try
        ActionLabel.Text = "Ready"
    End Sub


    Private Sub TxtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtToolStripMenuItem.Click
        OpenTxt()
    End Sub

    ''' <summary>
    ''' Path is Form1.TextBox7 &amp; TextBox3 &amp; ".xml" with no separator added, so it relies on
    ''' Form1.TextBox7 ending with a backslash, as the built folders do.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim doc As XElement = XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
            ' Wraps every Type child in one Node element, so Value is their text joined together.
            ' Two Type elements therefore give a combined string that matches no case.
            Dim x = <Node><%= From el In doc.Elements("Type") Select el %></Node>

            ' The chosen method loads the file again by the same path; only the type name is
            ' passed along.
            Select Case x.Value
                Case "Email Contacts"
                    DocLoadContacts()
                Case "Passwords"
                    DocLoadPasswords()
                Case "Petrol Reports"
                    DocLoadPetrol()
                Case "Accounting"
                    DocLoadAccounting()
                Case "Appointments"
                    DocLoadApps()
                Case "Documents"
                    DocLoadDocument()
                Case "Stock Taking"
                    DocLoadStock()
                Case Else
                    MsgBox("This file type is not yet supported by this function!!")
            End Select
        Catch ex As Exception
            ' Catches a failed load here, and any exception a DocLoad method does not handle
            ' itself.
            MsgBox("Loading of Document Failed!")
        End Try
    End Sub

    ''' <summary>
    ''' Builds a document report: the title line, then for each paragraph id from 1 to Count an
    ''' optional heading, the content, and optional XML or TXT addenda read from other files.
    ''' </summary>
    Public Sub DocLoadDocument()
        Try
            Dim i As Integer = 0
            Dim doc As XElement = XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
            Dim counter = <Root><%= From el In doc.Elements("Counter").Elements("Count") Select el %></Root>
            ' Converting the wrapper to Integer parses its text. A missing or non-numeric Count
            ' throws and ends in the outer message.
            Dim xmlFinCount As Integer = counter

            RichTextBox1.Clear()

            Dim xmlAuthor = <Root><%= From el In doc.Elements("Author") Select el %></Root>
            ' The string conversion joins the text of every Author element, so a duplicate Author
            ' appears twice, run together.
            Dim author As String = xmlAuthor
            Dim xmlTitle = <Root><%= From el In doc.Elements("Title") Select el %></Root>
            Dim title As String = xmlTitle

            RichTextBox1.Text = RichTextBox1.Text & title & " by " & author & vbCr & vbCr

            ' i is incremented before use, so the loop visits ids 1 to Count; a Count of 0 prints
            ' only the title line.
            While i <> xmlFinCount
                i = i + 1

                ' Each query rescans all Paragraph children and compares id as text. For i = 2 it
                ' matches id="2" but not id="02".
                Dim xmlShowHead = <Root><%= From el In doc.Elements("Paragraph").Elements("ShowHead") Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
                Dim showHead As String = xmlShowHead
                ' The heading is printed only when ShowHead holds exactly "Checked".
                If showHead = "Checked" Then
                    Dim xmlHeading = <Root><%= From el In doc.Elements("Paragraph").Elements("Heading") Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
                    Dim heading As String = xmlHeading
                    RichTextBox1.Text = RichTextBox1.Text & heading & vbCr & vbCr
                End If

                Dim xmlContent = <Root><%= From el In doc.Elements("Paragraph").Elements("Content") Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
                Dim content As String = xmlContent
                RichTextBox1.Text = RichTextBox1.Text & content & vbCr & vbCr

                Dim xmlInclude = <Root><%= From el In doc.Elements("Paragraph").Elements("XMLinclude") Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
                If xmlInclude = "Checked" Then
                    Dim xmlFolder = <Root><%= From el In doc.Elements("Paragraph").Elements("XMLfolder") Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
                    Dim xfolder As String = xmlFolder
                    Dim xmlName = <Root><%= From el In doc.Elements("Paragraph").Elements("XMLname") Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
                    Dim xname As String = xmlName

                    ' With XMLfolder "C:\Data" and XMLname "list", the address is
                    ' "C:\Data\list.xml".
                    Dim address As String = xfolder & "\" & xname & ".xml"

                    Try
                        ' Form17 serves as a scratch renderer: it is shown, filled by FormatDoc,
                        ' its text is copied out, and then it is closed.
                        Form17.Show()
                        Form17.RichTextBox1.Clear()
                        ' Reading the whole file here makes a missing or unreadable file throw
                        ' into the inner catch before FormatDoc runs. The text read is discarded
                        ' by the next Clear.
                        Form17.RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(address)
                        Form17.RichTextBox1.Clear()
                        xmldoc.FormatDoc(address, Form17.RichTextBox1)
                        RichTextBox1.Text = RichTextBox1.Text & "XML Addendum : " & xname & ".xml" & vbCr & _
                            Form17.RichTextBox1.Text & vbCr & vbCr
                        ' Closing the default instance disposes it; the next use of Form17 gets a
                        ' new instance.
                        Form17.Close()
                    Catch ex As Exception
                        ' The inner catch lets the remaining paragraphs still be printed after one
                        ' addendum fails.
                        MsgBox("Error adding xml file")
                    End Try
                End If

                Dim txtInclude = <Root><%= From el In doc.Elements("Paragraph").Elements("TXTinclude") Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
                ' Same pattern as the XML addendum, but the file is loaded directly as plain text
                ' with no formatting pass.
                If txtInclude = "Checked" Then
                    Dim txtFolder = <Root><%= From el In doc.Elements("Paragraph").Elements("TXTfolder") Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
                    Dim xfolder As String = txtFolder
                    Dim txtName = <Root><%= From el In doc.Elements("Paragraph").Elements("TXTname") Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
                    Dim xname As String = txtName

                    Dim address As String = xfolder & "\" & xname & ".txt"

                    Try
                        Form17.Show()
                        Form17.RichTextBox1.Clear()
                        Form17.RichTextBox1.LoadFile(address, RichTextBoxStreamType.PlainText)
                        RichTextBox1.Text = RichTextBox1.Text & "TXT Addendum : " & xname & ".txt" & vbCr & _
                            Form17.RichTextBox1.Text & vbCr & vbCr
                        Form17.Close()
                    Catch ex As Exception
                        MsgBox("Error adding xml file")
                    End Try
                End If
            End While
        Catch ex As Exception
            MsgBox("No file has been loaded.")
        End Try
    End Sub

    Public Sub DocLoadContacts()
        ' MakeText builds the whole report, and shows its own message if the file cannot be read.
        Dim ContactsClass As New LinqXmlData.Contacts
        RichTextBox1.Text = ContactsClass.MakeText(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
    End Sub

    Public Sub DocLoadPasswords()
        ' Labels replace the field names, so the Site field is printed as "Service\Site".
        DocLoadRecords("Service", {"Site", "Username", "Password"}, {"Service\Site", "Username", "Password"})
    End Sub

    Public Sub DocLoadPetrol()
        ' No labels are given, so the raw field names, including "Dat", are the printed labels.
        DocLoadRecords("Report", {"Dat", "Kilometres", "Litres", "Cost"})
    End Sub

    Public Sub DocLoadAccounting()
        ' Prints "Owner: " and the root's Owner text once, then the Transaction records under the
        ' given labels.
        DocLoadRecords("Transaction", {"Dat", "Type", "Person", "Add", "Remove", "Balance"},
                       {"Date of Transaction", "Type of Transaction", "By whom", "Money Added", "Money Removed", "Balance"}, "Owner")
    End Sub

    ''' <summary>
    ''' Prints the Month and Year, then for each day id from 1 to Count its Date followed by five
    ''' Tim/App pairs.
    ''' </summary>
    Public Sub DocLoadApps()
        Try
            Dim doc As XElement = XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
            Dim counter = <Root><%= From el In doc.Elements("Counter").Elements("Count") Select el %></Root>
            Dim xmlFinCount As Integer = counter

            RichTextBox1.Clear()

            ' Month and Year sit in the root's own Date element, not in the Date of each Day.
            Dim xmlMonth = <Root><%= From el In doc.Elements("Date").Elements("Month") Select el %></Root>
            Dim month As String = xmlMonth
            Dim xmlYear = <Root><%= From el In doc.Elements("Date").Elements("Year") Select el %></Root>
            Dim year As String = xmlYear
            RichTextBox1.Text = RichTextBox1.Text & "Month: " & month & vbCr & "Year: " & year & vbCr & vbCr

            ' Day holds every Day element and Entries every Entries child. DocField matches by id
            ' across all of them, so a field's id attribute, not its position, decides which day
            ' it belongs to.
            Dim day = doc.Elements("Day")
            Dim entries = day.Elements("Entries")
            ' For i = 3 this prints "ID: 3", the Date with id 3, then Tim1/App1 to Tim5/App5 each
            ' with id 3. A Count of 0 prints only the header.
            For i As Integer = 1 To xmlFinCount
                RichTextBox1.Text = RichTextBox1.Text & "ID: " & i & vbCr & "Date: " & DocField(day, "Date", i) & vbCr
                For n As Integer = 1 To 5
                    RichTextBox1.Text = RichTextBox1.Text & "Tim" & n & ": " & DocField(entries, "Tim" & n, i) & vbCr & _
                        "App" & n & ": " & DocField(entries, "App" & n, i) & vbCr
                Next
                RichTextBox1.Text = RichTextBox1.Text & vbCr
            Next
        Catch ex As Exception
            MsgBox("No file has been loaded.")
        End Try
    End Sub

    Public Sub DocLoadStock()
        ' Uses the field names as labels, so the first line reads "Dat: ".
        DocLoadRecords("Transaction", {"Dat", "Item", "Add", "Remove", "Balance"})
    End Sub

    ''' <summary>
    ''' The report of a file whose records are flat: the header element's text if one is named,
    ''' then records 1 to the Counter, "ID: i" and one "Label: value" line a field, each record
    ''' followed by a blank line. Labels default to the field names.
    ''' </summary>
    Private Sub DocLoadRecords(ByVal record As String, ByVal fields() As String, Optional ByVal labels() As String = Nothing, Optional ByVal header As String = Nothing)
        ' A labels array shorter than fields throws inside the loop, and the catch reports it as
        ' "No file has been loaded."
        If labels Is Nothing Then labels = fields
        Try
            Dim doc As XElement = XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
            Dim counter = <Root><%= From el In doc.Elements("Counter").Elements("Count") Select el %></Root>
            Dim xmlFinCount As Integer = counter

            RichTextBox1.Clear()

            If header IsNot Nothing Then
                Dim xmlHeader = <Root><%= From el In doc.Elements(header) Select el %></Root>
                Dim headerText As String = xmlHeader
                RichTextBox1.Text = RichTextBox1.Text & header & ": " & headerText & vbCr & vbCr
            End If

            Dim records = doc.Elements(record)
            For i As Integer = 1 To xmlFinCount
                ' The record text is built locally and appended to the box once per record, not
                ' once per field.
                Dim text As String = "ID: " & i & vbCr
                For f As Integer = 0 To fields.Length - 1
                    text = text & labels(f) & ": " & DocField(records, fields(f), i) & vbCr
                Next
                RichTextBox1.Text = RichTextBox1.Text & text & vbCr
            Next
        Catch ex As Exception
            MsgBox("No file has been loaded.")
        End Try
    End Sub

    ''' <summary>
    ''' Joins the text of every field element of that name under the given records whose id is i,
    ''' as the queries in DocLoadDocument do. No match gives an empty string.
    ''' </summary>
    Private Function DocField(ByVal records As IEnumerable(Of XElement), ByVal name As String, ByVal i As Integer) As String
        ' CStr of the wrapper gives its Value. For example, two Litres elements with id="4"
        ' holding "30" and "5" give "305". Elements without an id attribute never match.
        Dim xfield = <Root><%= From el In records.Elements(name) Where CStr(el.Attribute("id")) = i.ToString Select el %></Root>
        Return CStr(xfield)
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Clears only the text box; no file is touched.
        RichTextBox1.Clear()
    End Sub

    '------------------------------------------------------------------------------------
    'Print
    '------------------------------------------------------------------------------------

    'variables
    Dim stringToPrint As String

    'readfile
    Private Sub ReadFile()
        ' Must run before PrintDocument1.Print, because the PrintPage handler consumes
        ' stringToPrint. FileMode.Open throws if print.txt does not exist.
        Dim file As String = "print.txt"
        Dim directory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO\"

        PrintDocument1.DocumentName = file

        ' The nested Finally blocks dispose the reader and then the stream even if reading fails.
        Dim fs As New IO.FileStream(directory & file, IO.FileMode.Open)
        Try
            Dim sr As New IO.StreamReader(fs)
            Try
                stringToPrint = sr.ReadToEnd()
            Finally
                sr.Dispose()
            End Try
        Finally
            fs.Dispose()
        End Try

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        'Variables
        Dim charsFit As Integer = 0
        Dim linesFilled As Integer = 0
        Dim pdFont As New System.Drawing.Font("Arial", 9, FontStyle.Regular)

        ' Measures with the same font, margin bounds and format that DrawString uses, so charsFit
        ' counts exactly the characters drawn on this page.
        e.Graphics.MeasureString(stringToPrint, pdFont, e.MarginBounds.Size, StringFormat.GenericTypographic, charsFit, linesFilled)

        'Draws text to specified settings
        e.Graphics.DrawString(stringToPrint, pdFont, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)

        ' Drops what was printed. For example, 5000 characters with 3200 fitting leaves 1800,
        ' HasMorePages becomes True, and the event fires again for the next page.
        stringToPrint = stringToPrint.Substring(charsFit)

        'Detects the end of the page
        e.HasMorePages = (stringToPrint.Length > 0)
        ' A new font is made for each page and released at the end of that page.
        pdFont.Dispose()

    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click

        ' Needs the XMLO folder under My Documents to exist already; nothing here creates it or
        ' catches a failed save.
        Dim path As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO\print.txt"
        RichTextBox1.SaveFile(path, RichTextBoxStreamType.PlainText)
        ReadFile()
        PrintDocument1.Print()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Clears the HTML text box only.
        RichTextBox2.Clear()
    End Sub
    Private Sub HtmlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HtmlToolStripMenuItem.Click
        SaveHtml()
    End Sub

    ''' <summary>
    ''' Passes the controls and the three combo item names to SaveOpen.SaveHtml. It then reloads the
    ''' saved file as an XDocument and rewrites it, re-indenting the markup.
    ''' </summary>
    Public Sub SaveHtml()
        If CheckBox7.Checked = True Then
            SaveOpen.FormAdd = False
        Else
            SaveOpen.FormAdd = True
        End If
        ActionLabel.Text = "Saving File"
        SaveOpen.SaveHtml(ComboBox1, "Drive", TextBox7, TextBox1.Text, TextBox2.Text, "Desktop", "My Documents", TextBox3.Text, RichTextBox2)
        Me.Text = "Welvera's XML Office Database - " & TextBox3.Text
        Try
            ' Reads TextBox7 after the SaveOpen call, so it uses whatever folder that call leaves
            ' there. Markup that is not well-formed XML fails to load, and the file stays as
            ' SaveOpen wrote it.
            Dim FrmtDoc As XDocument = XDocument.Load(TextBox7.Text & TextBox3.Text & ".html")
            ' XDocument.ToString leaves out any XML declaration, and False overwrites the file
            ' instead of appending.
            My.Computer.FileSystem.WriteAllText(TextBox7.Text & TextBox3.Text & ".html", FrmtDoc.ToString, False)
        Catch ex As Exception
            MsgBox("Document Formatting Failed!", , "Document Formatting")

        End Try
        ActionLabel.Text = "Ready"
    End Sub

    ''' <summary>
    ''' Loads the HTML into RichTextBox2 through SaveOpen, then FormatDoc renders the same file into
    ''' that box again.
    ''' </summary>
    Public Sub OpenHtml()
        If CheckBox7.Checked = True Then
            SaveOpen.FormAdd = False
        Else
            SaveOpen.FormAdd = True
        End If
        ActionLabel.Text = "Opening File"
        SaveOpen.OpenHtml(ComboBox1, "Drive", TextBox7, TextBox1.Text, TextBox2.Text, "Desktop", "My Documents", TextBox3.Text, RichTextBox2)
        Me.Text = "Welvera's XML Office Database - " & TextBox3.Text
        ActionLabel.Text = "Ready"
        FormatDoc()
        ActionLabel.Text = "Ready"
    End Sub
    Private Sub HtmlToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HtmlToolStripMenuItem1.Click
        OpenHtml()
    End Sub

    Private Sub FormatDoc()
        ' Builds the path the same way SaveHtml does, from TextBox7 and TextBox3 with no separator
        ' added.
        xmldoc.FormatDoc(TextBox7.Text & TextBox3.Text & ".html", RichTextBox2)
    End Sub

    Private Sub SaveHtmlAndOpenInBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveHtmlAndOpenInBrowserToolStripMenuItem.Click
        ' Saves first, so the browser form is pointed at the file as it now stands.
        SaveHtml()
        Form15.Show()
        Form15.ToolStripTextBox1.Text = TextBox7.Text & TextBox3.Text & ".html"
        Form15.Nav()
    End Sub

    Private Sub ChooseDesignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChooseDesignToolStripMenuItem.Click
        ' Show opens the dialog without blocking this form.
        Dialog1.Show()
    End Sub

End Class
