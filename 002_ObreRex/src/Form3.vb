Imports System.Xml.Linq
Imports System.IO

Public Class Form3

    Private Nav As New MyDLL.RecordNav

    ''' <summary>
    ''' Writes the opening tags; Button3 writes the matching closing tags, so records appended by
    ''' WriteData between the two clicks land inside the root elements.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' TextBox7 supplies the character wrapped around the xmlns value, so the attribute is only
        ' well formed when that box holds a quote or apostrophe.
        Dim Quote As String = TextBox7.Text
        If CheckBox1.Checked = True Then
            Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + "<Passwords>" + vbCr + "<Type>Passwords</Type>" + vbCr
        End If
        If CheckBox2.Checked = True Then
            Form1.RichTextBox2.Text = Form1.RichTextBox2.Text + "<FlowDocument xmlns=" + Quote + "http://schemas.microsoft.com/winfx/2006/xaml/presentation" + Quote + ">" + vbCr
        End If


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ID As String = TextBox6.Text
        If CheckBox1.Checked = True Then
            ' Count takes the raw text of TextBox6, which is the last written id when CheckBox3
            ' has been advancing it.
            Dim doc As New XElement("Counter", New XElement("Count", ID))
            Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + doc.ToString() + vbCr + "</Passwords>"
        End If
        If CheckBox2.Checked = True Then
            Form1.RichTextBox2.Text = Form1.RichTextBox2.Text + "</FlowDocument>"
        End If
    End Sub

    Private Sub WriteData()
        ' CInt throws on an empty or non-numeric id; Button2 reports that as missing values, while
        ' Transcribe reports it as a bad range.
        Dim ID As Integer = CInt(TextBox6.Text)
        Dim ServiceSite As String = TextBox1.Text
        Dim UserN As String = TextBox2.Text
        Dim Pass As String = TextBox3.Text
        ' With CheckBox3 ticked the id advances before writing, e.g. a box holding 4 writes record
        ' 5 and leaves 5 shown for the next entry.
        If CheckBox3.Checked = True Then
            ID = ID + 1
            TextBox6.Text = ID
        End If
        If CheckBox1.Checked = True Then
            ' Site, Username and Password each carry the same id, because LoadData matches each of
            ' the three by that attribute separately.
            Dim doc As New XElement("Service", New XElement("Site", New XAttribute("id", ID), ServiceSite))
            doc.Add(New XElement("Username", New XAttribute("id", ID), UserN))
            doc.Add(New XElement("Password", New XAttribute("id", ID), Pass))
            Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + doc.ToString() + vbCr
        End If
        If CheckBox2.Checked = True Then

            Dim doc As New XElement("List", New XAttribute("FontFamily", "Arial"))
            doc.Add(New XAttribute("FontSize", "11pt"))
            ' Each Paragraph holds the label followed directly by the value with no separator,
            ' e.g. ID:5.
            doc.Add(New XElement("ListItem", New XElement("Paragraph", "ID:", ID)))
            doc.Add(New XElement("ListItem", New XElement("Paragraph", "Service\Site:", ServiceSite)))
            doc.Add(New XElement("ListItem", New XElement("Paragraph", "Username:", UserN)))
            doc.Add(New XElement("ListItem", New XElement("Paragraph", "Password:", Pass)))
            Form1.RichTextBox2.Text = Form1.RichTextBox2.Text + doc.ToString() + vbCr

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            WriteData()
        Catch ex As Exception
            MsgBox("Please insert the needed values")
        End Try
    End Sub

    Private Sub LoadData()
        Dim ID As String
        Try
            Me.Text = "Password Database - " + Form1.TextBox3.Text
            ID = TextBox6.Text

            Dim doc As XElement = XElement.Load(Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")
            Dim columns As XElement

            ' Matches are wrapped in a Root element so that converting it to String yields the
            ' combined text of every match: no match gives an empty box, and two records sharing
            ' an id have their values run together.
            columns = New XElement("Root", From el In doc.Elements("Service").Elements("Site") Where el.Attribute("id") = ID Select el)
            Me.TextBox1.Text = columns

            columns = New XElement("Root", From el In doc.Elements("Service").Elements("Username") Where el.Attribute("id") = ID Select el)
            Me.TextBox2.Text = columns

            columns = New XElement("Root", From el In doc.Elements("Service").Elements("Password") Where el.Attribute("id") = ID Select el)
            Me.TextBox3.Text = columns
            ' The box only draws the password hidden, so the text written back is still the password.
            TextBox3.PasswordChar = If(CheckBox4.Checked, "*"c, ControlChars.NullChar)

            ' Count is read the same way, so the label shows the stored Counter text, not a tally
            ' of Service elements.
            Dim CountXml As XElement = New XElement("Root", From el In doc.Elements("Counter").Elements("Count") Select el)
            Dim Count As String = CountXml

            Label7.Text = "There are " + Count + " record(s) in the XML file"

        Catch ex As Exception
            MsgBox("No file has been loaded.")
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        LoadData()

    End Sub

    ''' <summary>
    ''' Copies records from the id after TextBox6 up to TextBox8 inclusive: each pass steps the id,
    ''' loads it and writes it back, e.g. 0 and 3 copy ids 1, 2 and 3 and leave TextBox6 at 3.
    ''' CheckBox3 is cleared on every pass so WriteData does not step the id a second time.
    ''' </summary>
    Sub Transcribe()
        Try
            Dim i As Integer
            ' Both bounds are reread on every pass; a start at or above the end copies nothing.
            While CInt(TextBox6.Text) < CInt(TextBox8.Text)
                CheckBox3.CheckState = CheckState.Unchecked
                i = CInt(TextBox6.Text)
                i += 1
                TextBox6.Text = i
                LoadData()
                WriteData()
            End While
        Catch ex As Exception
            MsgBox("Choose a proper range.")
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Transcribe()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' After each Nav call, LoadData shows whatever id TextBox6 then holds.
        Nav.GoToFirst(TextBox6)
        LoadData()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        Nav.PrevRec(TextBox6)
        LoadData()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        Nav.NextRec(TextBox6)
        LoadData()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click

        ' Only GoToLast is also given the data file path.
        Nav.GoToLast(TextBox6, Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")
        LoadData()
    End Sub

    ''' <summary>
    ''' Exports every record to Form13 in another layout, with the id once on Service instead of on
    ''' each child. For a stored Count of 3 it loads and emits ids 1, 2 and 3 and then writes Count
    ''' 3.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Try
            Dim i As Integer
            Form13.Show()
            CheckBox3.CheckState = CheckState.Unchecked
            TextBox6.Text = 0
            i = CInt(TextBox6.Text)


            Dim doc As XElement = XElement.Load(Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")
            Dim columns As XElement
            columns = New XElement("Root", From el In doc.Elements("Counter").Elements("Count") Select el)
            ' Converting the wrapped Count to Integer throws on empty or non-numeric text, which
            ' ends in the failure message.
            Dim RecordCount As Integer = columns
            Form13.RichTextBox1.Text = Form13.RichTextBox1.Text + "<Passwords>" + vbCr + "<Type>Passwords</Type>" + vbCr

            While i <> RecordCount
                i += 1
                TextBox6.Text = i
                LoadData()

                Dim ServiceSite As String = TextBox1.Text
                Dim UserN As String = TextBox2.Text
                Dim Pass As String = TextBox3.Text

                Dim doc2 As New XElement("Service", New XAttribute("id", i), New XElement("Site", ServiceSite))
                doc2.Add(New XElement("Username", UserN))
                doc2.Add(New XElement("Password", Pass))
                Form13.RichTextBox1.Text = Form13.RichTextBox1.Text + doc2.ToString() + vbCr
            End While
            ' After the loop TextBox6 equals RecordCount, so the Counter repeats the stored count.
            Dim ID2 As String = TextBox6.Text
            Dim doc3 As New XElement("Counter", New XElement("Count", ID2))
            Form13.RichTextBox1.Text = Form13.RichTextBox1.Text + doc3.ToString() + vbCr + "</Passwords>"
        Catch ex As Exception
            MsgBox("Processing Failed!")
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Rebuilds the Passwords text when that format is chosen: with a stored Count of 3 it
        ' copies ids 1 to 3, then loads and writes id 4 and closes with Count 4.
        CheckBox3.CheckState = CheckState.Unchecked
        If CheckBox1.Checked = True Then
            Try
                Dim doc As XElement = XElement.Load(Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")
                Dim columns As XElement
                columns = New XElement("root", From el In doc.Elements("Counter").Elements("Count") Select el)
                Dim RecordCount As String = columns
                Form1.RichTextBox1.Clear()
                ' Id 0 is the start because Transcribe steps before loading, so the first copied
                ' record is id 1; this load also refreshes the title and record label.
                TextBox6.Text = "0"
                LoadData()
                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + "<Passwords>" + vbCr + "<Type>Passwords</Type>" + vbCr
                TextBox8.Text = RecordCount
                Transcribe()
                ' Transcribe leaves TextBox6 at the old count, so this is one past it.
                TextBox6.Text = CInt(TextBox6.Text) + 1
                LoadData()
                WriteData()
                Dim doc2 As New XElement("Counter", New XElement("Count", TextBox6.Text))
                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + doc2.ToString() + vbCr + "</Passwords>"
                Form1.Save()
                Form1.Open()
                Nav.GoToLast(TextBox6, Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")
                LoadData()
            Catch ex As Exception
                MsgBox("Processing Failed!")
            End Try
        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Replaces the record at the current id: for 5 records and id 3 it copies 1 and 2, inserts
        ' the edited 3, copies 4 and 5, and keeps Count 5.
        CheckBox3.CheckState = CheckState.Unchecked
        If CheckBox1.Checked = True Then
            Try
                Dim doc As XElement = XElement.Load(Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")
                Dim columns As XElement
                columns = New XElement("root", From el In doc.Elements("Counter").Elements("Count") Select el)
                Dim RecordCount As String = columns
                Form1.RichTextBox1.Clear()
                WriteData()
                Dim IDNumber As Integer = CInt(TextBox6.Text)

                ' The edited record is held in temp.txt because the LoadData calls inside
                ' Transcribe overwrite the site, username and password boxes.
                My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO\temp.txt", Form1.RichTextBox1.Text, False)
                Form1.RichTextBox1.Clear()
                TextBox6.Text = "0"
                LoadData()
                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + "<Passwords>" + vbCr + "<Type>Passwords</Type>" + vbCr
                ' Transcribe includes its end bound, so the first pass stops one before the edited
                ' id.
                TextBox8.Text = IDNumber - 1
                Transcribe()
                Dim SaveText As String

                SaveText = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO\temp.txt")
                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + vbCr + SaveText
                ' Restarting at the edited id makes the second pass begin with the record after
                ' it.
                TextBox6.Text = IDNumber
                TextBox8.Text = RecordCount
                Transcribe()

                Dim doc2 As New XElement("Counter", New XElement("Count", RecordCount))
                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + doc2.ToString() + vbCr + "</Passwords>"
                Form1.Save()
                Form1.Open()
                ' Reloads the edited record once Form1.Save and Form1.Open have run.
                TextBox6.Text = CStr(IDNumber)
                LoadData()
            Catch ex As Exception
                MsgBox("Processing Failed!")
            End Try
        End If


    End Sub

End Class
