Imports MyDLL

''' <summary>
''' Document paragraphs, written in the format Form10.DocLoadDocument reads: a Document root with
''' Type, Title and Author, one Paragraph per record, and the Counter last.
''' </summary>
Public Class Form16

    Private Nav As New RecordNav

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the root; it stays open until End File appends the Counter and the closing tag.

        Dim Quote As String = TextBox7.Text
        Dim Title As String = TextBox1.Text
        Dim Author As String = TextBox2.Text

        If CheckBox1.Checked Then
            Dim TitleEle As XElement = <Title><%= Title %></Title>
            Dim AuthorEle As XElement = <Author><%= Author %></Author>
            Form1.RichTextBox1.Text += "<Document>" & ControlChars.Cr & "<Type>Documents</Type>" & ControlChars.Cr & TitleEle.ToString & ControlChars.Cr & AuthorEle.ToString & ControlChars.Cr
        End If

        If CheckBox2.Checked Then

            Dim XamlEle As XElement = <Paragraph FontFamily="Arial" FontSize="20pt"><%= Title %> by <%= Author %></Paragraph>
            ' Quote comes from TextBox7, which starts as a double quote, and wraps the xmlns value.
            Form1.RichTextBox2.Text = Form1.RichTextBox2.Text & "<FlowDocument xmlns=" & Quote & "http://schemas.microsoft.com/winfx/2006/xaml/presentation" & Quote & ">" & ControlChars.Cr & XamlEle.ToString & ControlChars.Cr

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Count is TextBox6 as it stands; Form10 reads paragraphs 1 up to it.

        Dim ReData As String = TextBox6.Text

        If CheckBox1.Checked Then
            Dim XmlDataCount As XElement = <Counter><Count><%= ReData %></Count></Counter>
            Form1.RichTextBox1.Text += XmlDataCount.ToString & ControlChars.Cr & "</Document>"
        End If

        If CheckBox2.Checked Then
            Form1.RichTextBox2.Text += "</FlowDocument>"
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            WriteData()
        Catch ex As Exception
            MsgBox("Please insert the needed values")
        End Try
    End Sub

    Private Sub WriteData()

        Dim ReData As Integer = 0

        ' A non-numeric ID throws here; WriteData has no handler, and its callers catch it.
        ReData = TextBox6.Text
        ' The flags are written as the CheckState text, "Checked" or "Unchecked", which is what
        ' Form10 compares with.
        Dim ShowHead As String = CheckBox4.CheckState.ToString
        Dim Heading As String = TextBox3.Text
        Dim Content As String = TextBox4.Text
        Dim XmlInclude As String = CheckBox5.CheckState.ToString
        Dim XmlFolder As String = TextBox5.Text
        Dim XmlName As String = TextBox9.Text
        Dim TxtInclude As String = CheckBox6.CheckState.ToString
        Dim TxtFolder As String = TextBox10.Text
        Dim TxtName As String = TextBox11.Text

        ' With Auto ID on, the ID is raised before writing.
        If CheckBox3.Checked Then ReData += 1 : TextBox6.Text = ReData

        If CheckBox1.Checked Then

            Dim XDoc As XElement = _
            <Paragraph>
                <ShowHead id=<%= ReData %>><%= ShowHead %></ShowHead>
                <Heading id=<%= ReData %>><%= Heading %></Heading>
                <Content id=<%= ReData %>><%= Content %></Content>
                <XMLinclude id=<%= ReData %>><%= XmlInclude %></XMLinclude>
                <XMLfolder id=<%= ReData %>><%= XmlFolder %></XMLfolder>
                <XMLname id=<%= ReData %>><%= XmlName %></XMLname>
                <TXTinclude id=<%= ReData %>><%= TxtInclude %></TXTinclude>
                <TXTfolder id=<%= ReData %>><%= TxtFolder %></TXTfolder>
                <TXTname id=<%= ReData %>><%= TxtName %></TXTname>
            </Paragraph>
            Form1.RichTextBox1.Text += XDoc.ToString & ControlChars.Cr

        End If

        If CheckBox2.Checked Then

            Dim XDoc As XElement = _
            <List FontFamily="Arial" FontSize="11pt">
                <ListItem>
                    <Paragraph>ID:<%= ReData %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Show Heading:<%= ShowHead %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Heading:<%= Heading %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Content:<%= Content %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Include XML:<%= XmlInclude %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>XML Folder:<%= XmlFolder %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>XML Name:<%= XmlName %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Include TXT:<%= TxtInclude %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>TXT Folder:<%= TxtFolder %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>TXT Name:<%= TxtName %></Paragraph>
                </ListItem>
            </List>

            Form1.RichTextBox2.Text += XDoc.ToString & ControlChars.Cr

        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        LoadData()
    End Sub

    ''' <summary>
    ''' Every error, including a missing or badly formed file, ends in the same message and is not
    ''' passed on.
    ''' </summary>
    Private Sub LoadData()
        Try

            Dim IdText As String

            Me.Text = "Document Database - " & Form1.TextBox3.Text

            IdText = TextBox6.Text

            Dim x = System.Xml.Linq.XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")

            ' Each field joins the text of every element whose id matches TextBox6, so no match
            ' gives an empty field, and a flag that is not "Checked" unchecks its box.
            Dim ShowHead As String = New XElement("Root", From el In x.Elements("Paragraph").Elements("ShowHead") Where el.Attribute("id") = IdText Select el)
            CheckBox4.Checked = (ShowHead = "Checked")
            TextBox3.Text = New XElement("Root", From el In x.Elements("Paragraph").Elements("Heading") Where el.Attribute("id") = IdText Select el)
            TextBox4.Text = New XElement("Root", From el In x.Elements("Paragraph").Elements("Content") Where el.Attribute("id") = IdText Select el)
            Dim XmlInclude As String = New XElement("Root", From el In x.Elements("Paragraph").Elements("XMLinclude") Where el.Attribute("id") = IdText Select el)
            CheckBox5.Checked = (XmlInclude = "Checked")
            TextBox5.Text = New XElement("Root", From el In x.Elements("Paragraph").Elements("XMLfolder") Where el.Attribute("id") = IdText Select el)
            TextBox9.Text = New XElement("Root", From el In x.Elements("Paragraph").Elements("XMLname") Where el.Attribute("id") = IdText Select el)
            Dim TxtInclude As String = New XElement("Root", From el In x.Elements("Paragraph").Elements("TXTinclude") Where el.Attribute("id") = IdText Select el)
            CheckBox6.Checked = (TxtInclude = "Checked")
            TextBox10.Text = New XElement("Root", From el In x.Elements("Paragraph").Elements("TXTfolder") Where el.Attribute("id") = IdText Select el)
            TextBox11.Text = New XElement("Root", From el In x.Elements("Paragraph").Elements("TXTname") Where el.Attribute("id") = IdText Select el)

            TextBox1.Text = New XElement("Root", From el In x.Elements("Title") Select el)
            TextBox2.Text = New XElement("Root", From el In x.Elements("Author") Select el)
            Dim XLoadCount As String = New XElement("Root", From el In x.Elements("Counter").Elements("Count") Select el)
            Label7.Text = "There are " & XLoadCount & " record(s) in the XML file"

        Catch ex As Exception
            MsgBox("No file has been loaded.")
        End Try

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' The IDs are compared as numbers, so "05" ends at 5, and an end at or below the
            ' start copies nothing.
            Do Until CInt(TextBox6.Text) >= CInt(TextBox8.Text)
                ' The loop advances the ID itself, so Auto ID is turned off for WriteData.
                CheckBox3.CheckState = CheckState.Unchecked
                Dim a As Integer = TextBox6.Text
                a += 1
                TextBox6.Text = a

                LoadData()
                WriteData()
            Loop
        Catch ex As Exception
            MsgBox("Choose a proper range.")
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' LoadData reads whatever ID Nav leaves in TextBox6.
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
        Nav.GoToLast(TextBox6, Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
        LoadData()
    End Sub

End Class
