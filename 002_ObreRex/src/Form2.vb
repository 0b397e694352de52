' Edits contact records one at a time and appends them as XML and/or XAML text to rich text boxes
' on Form1. CheckBox1 and CheckBox2 choose which output each step goes to. TextBox6 holds the
' current record number that the handlers share: Nav moves it, LoadData fills the field boxes from
' the file built from Form1.TextBox7 + Form1.TextBox3 + ".xml", and WriteData emits those boxes. A
' document is built in order: BeginFile opens it, WriteData adds records and EndFile closes it.
' The bulk and toolbar handlers repeat load-then-write over ranges, lists or the whole file, and
' some rebuild the file through Form1.
Imports System.Xml
Imports System.Xml.Linq
Imports LinqXmlData.Contacts
Imports MyDLL.RecordNav
Public Class Form2
    ''' <summary>
    ''' Nav is given TextBox6 to change, and the handlers then reload the boxes for the new number.
    ''' </summary>
    Dim Nav As New MyDLL.RecordNav
    Dim ContactsClass As New LinqXmlData.Contacts

    Public Sub BeginFile()
        ' Each checked output gets its own opening. With neither box checked nothing is written.
        If CheckBox1.Checked = True Then
            ContactsClass.BeginFileXml(Form1.RichTextBox1)
        End If

        If CheckBox2.Checked = True Then
            ContactsClass.BeginFileXaml(Form1.RichTextBox2)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        BeginFile()
    End Sub

    ''' <summary>
    ''' Writes the current field boxes as one record. With CheckBox3 checked the ID is raised first
    ''' and shown in TextBox6, so a caller passing 5 writes record 6.
    ''' </summary>
    Public Sub WriteData(ByVal ID As Integer, ByVal PrevID As String)

        Dim Name As String = TextBox1.Text
        Dim Surname As String = TextBox2.Text
        Dim Email1 As String = TextBox3.Text
        Dim Email2 As String = TextBox4.Text
        Dim Email3 As String = TextBox5.Text
        Dim Title As String = TextBox9.Text
        Dim Tel1 As String = TextBox14.Text
        Dim Tel2 As String = TextBox15.Text

        If CheckBox3.Checked = True Then
            ID = ID + 1
            TextBox6.Text = ID
        End If

        If CheckBox1.Checked = True Then
            ContactsClass.WriteDataXml(ID, PrevID, Name, Surname, Email1, Email2, Email3, Title, Tel1, Tel2, Form1.RichTextBox1)
        End If

        If CheckBox2.Checked = True Then
            ContactsClass.WriteDataXaml(ID, PrevID, Name, Surname, Email1, Email2, Email3, Title, Tel1, Tel2, Form1.RichTextBox2)
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' CInt throws on an empty or non-numeric TextBox6, and errors from WriteData also land
            ' in this message.
            WriteData(CInt(TextBox6.Text), TextBox10.Text)
        Catch ex As Exception
            MsgBox("Please insert the needed values")
        End Try
    End Sub

    Public Sub EndFile(ByVal Count As String)
        If CheckBox1.Checked = True Then
            ' Only the XML ending takes the count; the XAML ending gets none.
            ContactsClass.EndFileXml(Form1.RichTextBox1, Count)
        End If

        If CheckBox2.Checked = True Then
            ContactsClass.EndFileXaml(Form1.RichTextBox2)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The current record number is used as the count, so it should be the last number written.
        EndFile(TextBox6.Text)
    End Sub

    Public Sub LoadData()
        Try
            Me.Text = "Email Contacts Database - " + Form1.TextBox3.Text
            ' TextBox6 picks the record, and the boxes, TextBox10 and Label7 are handed over to be
            ' filled. A failure shows the message instead of throwing, so looping callers go on
            ' with whatever the boxes already held.
            ContactsClass.LoadData(TextBox6.Text, Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml", TextBox9, TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox14, TextBox15, TextBox10, Label7)
        Catch ex As Exception
            MsgBox("No file has been loaded.")
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        LoadData()
    End Sub

    ''' <summary>
    ''' Copies records TextBox6 + 1 through TextBox8, one at a time. A start of 0 and an end of 3
    ''' copies records 1, 2 and 3. The stop test compares numbers, so an end at or below the start
    ''' copies nothing.
    ''' </summary>
    Private Sub Transcribe()
        Try
            Do Until CInt(TextBox6.Text) >= CInt(TextBox8.Text)
                ' Auto ID is cleared on every pass so WriteData writes exactly the number just
                ' loaded.
                CheckBox3.CheckState = CheckState.Unchecked
                Dim TranscribeInt As Integer = CInt(TextBox6.Text)
                TranscribeInt = TranscribeInt + 1
                TextBox6.Text = TranscribeInt
                LoadData()
                ' Each record keeps its own number. With TextBox6 at 2 and TextBox8 at 4, records
                ' 3 and 4 are written and TextBox6 ends at 4.
                WriteData(CInt(TextBox6.Text), TextBox10.Text)
            Loop
        Catch ex As Exception
            MsgBox("Choose a proper range.")
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Transcribe()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Each toolbar button changes TextBox6 through Nav and then reloads the boxes for the new
        ' number.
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
        ' Unlike the other moves, going to the last record needs the file path.
        Nav.GoToLast(TextBox6, Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")
        LoadData()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Form12.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try
            Form13.Show()

            CheckBox3.CheckState = CheckState.Unchecked
            ' Starting from 0 makes the loop's first pass load record 1.
            TextBox6.Text = 0
            Dim CountInt As Integer = CInt(TextBox6.Text)

            Dim XDoc = XElement.Load(Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")

            ' The Count elements under Counter are wrapped in a new root and its value converted
            ' to Integer, so one Count of 12 gives 12. A non-numeric value throws into the catch.
            Dim XDocEl = <Root><%= From el In XDoc.Elements("Counter").Elements("Count") Select el %></Root>
            Dim Count As Integer
            Count = XDocEl
            Dim Title As String
            ' Form13's box is appended to, not cleared, so pressing the button again adds a second
            ' Contacts document.
            Form13.RichTextBox1.Text = Form13.RichTextBox1.Text + "<Contacts>" + vbCr + "<Type>Email Contacts</Type>" + vbCr

            ' Records 1 through Count are loaded in turn, and each becomes a Contact element whose
            ' id attribute is the loop number.
            While CountInt <> Count
                CountInt = CountInt + 1
                TextBox6.Text = CountInt
                LoadData()
                Dim Name As String = TextBox1.Text
                Dim Surname As String = TextBox2.Text
                Dim Email1 As String = TextBox3.Text
                Dim Email2 As String = TextBox4.Text
                Dim Email3 As String = TextBox5.Text
                Title = TextBox9.Text
                Dim Tel1 As String = TextBox14.Text
                Dim Tel2 As String = TextBox15.Text
                Dim PrevID As String = TextBox10.Text

                Dim Contact = <Contact id=<%= CountInt %>>
                                  <PrevID><%= PrevID %></PrevID>
                                  <Title><%= Title %></Title>
                                  <Name><%= Name %></Name>
                                  <Surname><%= Surname %></Surname>
                                  <Email1><%= Email1 %></Email1>
                                  <Email2><%= Email2 %></Email2>
                                  <Email3><%= Email3 %></Email3>
                                  <Tel1><%= Tel1 %></Tel1>
                                  <Tel2><%= Tel2 %></Tel2>
                              </Contact>

                Form13.RichTextBox1.Text = Form13.RichTextBox1.Text + Contact.ToString + vbCr
            End While

            ' After the loop TextBox6 equals Count, which becomes the counter written below.
            Dim IDNumber = TextBox6.Text

            ' The counter and the closing tag are always added, as the opening tag is.
            Dim Counter = <Counter>
                              <Count><%= IDNumber %></Count>
                          </Counter>
            Form13.RichTextBox1.Text = Form13.RichTextBox1.Text + Counter.ToString + vbCr + "</Contacts>"
        Catch ex As Exception
            MsgBox("Processing Failed!")
        End Try
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Try
            ' Auto ID is cleared so WriteData keeps RecInt and does not add one again.
            CheckBox3.CheckState = CheckState.Unchecked
            Dim RecInt As Integer = CInt(TextBox6.Text)
            Dim RecWhole As String = TextBox12.Text
            ' TextBox12 holds a comma list of record numbers, and blank entries, such as the gap
            ' in "3,,5", are skipped.
            Dim NumArray() As String = RecWhole.Split(",")
            For Each Rec As String In NumArray
                If Rec.Trim <> "" Then
                    ' The entry picks which record is loaded, while RecInt numbers the output.
                    ' Starting from 10 with "3,5", record 3 is written as 11 and record 5 as 12.
                    TextBox6.Text = Rec
                    LoadData()
                    RecInt = RecInt + 1
                    WriteData(RecInt, TextBox10.Text)
                End If
            Next
            ' TextBox6 ends at the last output number, so a following write continues from there.
            TextBox6.Text = CStr(RecInt)
        Catch ex As Exception
            MsgBox("Extraction Failed")
        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            CheckBox3.CheckState = CheckState.Unchecked
            Dim RecInt As Integer = CInt(TextBox6.Text)
            Dim RecRange As String = TextBox13.Text
            ' TextBox13 holds "a-b". Without a dash, NumArray(1) throws into the catch.
            Dim NumArray() As String = RecRange.Split("-")
            ' Starting one below a lets the increment inside the loop load a first. With "4-6" and
            ' TextBox6 at 10, records 4, 5 and 6 are written as 11, 12 and 13.
            Dim StartRange As Integer = CDbl(NumArray(0)) - 1
            Dim EndRange As Integer = CInt(NumArray(1))
            While StartRange < EndRange
                StartRange = StartRange + 1
                TextBox6.Text = StartRange
                LoadData()
                RecInt = RecInt + 1
                WriteData(RecInt, TextBox10.Text)
            End While

            TextBox6.Text = CStr(RecInt)
        Catch ex As Exception
            MsgBox("Extraction Failed")
        End Try
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        Dim IDNumber As String
        CheckBox3.CheckState = CheckState.Unchecked
        ' Only the XML output is rebuilt; with CheckBox1 unchecked nothing but clearing auto ID
        ' happens.
        If CheckBox1.Checked = True Then
            Try
                Dim XDoc = XElement.Load(Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")
                Dim XDocEl = <root><%= From el In XDoc.Elements("Counter").Elements("Count") Select el %></root>
                ' The count text, for example "12", becomes the end of the copy range.
                Dim XDocEls As String = XDocEl

                Form1.RichTextBox1.Clear()
                TextBox6.Text = "0"
                LoadData()

                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + "<Contacts>" + vbCr + "<Type>Email Contacts</Type>" + vbCr

                TextBox8.Text = XDocEls

                ' Copies records 1 through the count into the cleared box, after the opening tags.
                Transcribe()

                ' With a count of 12, Transcribe leaves TextBox6 at 12, so record 13 is loaded and
                ' written and the counter becomes 13.
                TextBox6.Text = CInt(TextBox6.Text) + 1
                LoadData()
                WriteData(CInt(TextBox6.Text), TextBox10.Text)

                IDNumber = TextBox6.Text

                Dim Counter = <Counter>
                                  <Count><%= IDNumber %></Count>
                              </Counter>

                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + Counter.ToString + vbCr + "</Contacts>"
                ' Save and Open run before GoToLast reads the same path, so the new last record is
                ' the one shown.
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
        Dim IDNumber As Integer
        CheckBox3.CheckState = CheckState.Unchecked
        If CheckBox1.Checked = True Then
            Try
                Dim XDoc = XElement.Load(Form1.TextBox7.Text + Form1.TextBox3.Text + ".xml")
                Dim XDocEl = <root><%= From el In XDoc.Elements("Counter").Elements("Count") Select el %></root>
                Dim XDocEls As String = XDocEl

                Form1.RichTextBox1.Clear()
                ' The edited fields are written alone, under the current number, before any
                ' LoadData overwrites the boxes.
                WriteData(CInt(TextBox6.Text), TextBox10.Text)

                IDNumber = CInt(TextBox6.Text)
                ' That single record is parked in temp.txt in an XMLO folder under My Documents.
                ' False replaces any earlier content.
                My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\XMLO\temp.txt", Form1.RichTextBox1.Text, False)

                Form1.RichTextBox1.Clear()

                TextBox6.Text = "0"

                LoadData()
                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + "<Contacts>" + vbCr + "<Type>Email Contacts</Type>" + vbCr

                ' Records before the edited one are copied unchanged. With ID 5 that is records 1
                ' to 4.
                TextBox8.Text = CStr(IDNumber - 1)
                Transcribe()

                Dim SaveText As String = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\XMLO\temp.txt")
                ' The parked record takes the slot of record ID.
                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + vbCr + SaveText
                TextBox6.Text = IDNumber

                ' Copying resumes after ID up to the stored count, so the old record ID is
                ' dropped. With 5 of 8, records 6 to 8 follow.
                TextBox8.Text = XDocEls
                Transcribe()

                ' The counter keeps the old count, since a record was replaced, not added.
                Dim Counter = <Counter>
                                  <Count><%= XDocEls %></Count>
                              </Counter>

                Form1.RichTextBox1.Text = Form1.RichTextBox1.Text + Counter.ToString + vbCr + "</Contacts>"
                Form1.Save()
                Form1.Open()
                ' TextBox6 returns to the edited record, and LoadData shows it again.
                TextBox6.Text = IDNumber
                LoadData()
            Catch ex As Exception
                MsgBox("Processing Failed!")
            End Try
        End If
    End Sub
End Class
