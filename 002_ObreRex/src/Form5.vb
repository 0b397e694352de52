''' <summary>
''' Writes internet favourites into Form1's RichTextBox1 as XML and RichTextBox2 as a flow
''' document, then reads them back from a file by the ID shown in TextBox6. Use the buttons in
''' order: Start File, Insert Data once per favourite, End File.
''' </summary>
Public Class Form5
    Dim Nav As New MyDLL.RecordNav
    Dim Types As New LinqXmlData.Types

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Quote comes from TextBox7, which starts as a double quote, and wraps the xmlns value.
        Dim Quote As String = TextBox7.Text

        If CheckBox1.Checked = True Then
            ' The Type text is what File > Data Editor matches to open this form.
            Dim XType As XElement = <Type><%= Types.Favourites %></Type>
            ' The root stays open as plain text until End File appends the Counter and the
            ' closing tag.
            Form1.RichTextBox1.Text += "<Favourites>" & vbCr & XType.ToString & vbCr
        End If
        If CheckBox2.Checked = True Then
            Dim XHead As XElement = <Paragraph FontFamily="Arial" FontSize="20pt"><%= Types.Favourites %></Paragraph>
            Form1.RichTextBox2.Text += "<FlowDocument xmlns=" & Quote & "http://schemas.microsoft.com/winfx/2006/xaml/presentation" & Quote & ">" & vbCr & XHead.ToString & vbCr
        End If
    End Sub

    ''' <summary>
    ''' LoadData reads the record count from Counter, so Count should equal the last ID written.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Amount As String = TextBox6.Text
        If CheckBox1.Checked = True Then
            Dim XCount As XElement = <Counter><Count><%= Amount %></Count></Counter>
            Form1.RichTextBox1.Text += XCount.ToString & vbCr & "</Favourites>"
        End If
        If CheckBox2.Checked = True Then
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

    ''' <summary>
    ''' Every element of a favourite carries the same id attribute, and LoadData matches on it.
    ''' </summary>
    Private Sub WriteData()
        ' A non-numeric ID throws here; from Button2 the error is not caught.
        Dim ID As Integer = TextBox6.Text
        Dim FavName As String = TextBox1.Text
        Dim Address As String = TextBox2.Text
        Dim Description As String = TextBox3.Text

        ' Auto ID advances before writing, so the new record gets the next ID and TextBox6 shows
        ' it.
        If CheckBox3.Checked = True Then
            ID = ID + 1
            TextBox6.Text = ID
        End If
        If CheckBox1.Checked = True Then
            Dim XFavourite As XElement = <Favourite>
                                             <Name id=<%= ID %>><%= FavName %></Name>
                                             <Address id=<%= ID %>><%= Address %></Address>
                                             <Description id=<%= ID %>><%= Description %></Description>
                                         </Favourite>
            Form1.RichTextBox1.Text += XFavourite.ToString & vbCr
        End If
        If CheckBox2.Checked = True Then
            Dim XList As XElement = <List FontFamily="Arial" FontSize="11pt">
                                        <ListItem>
                                            <Paragraph>ID:<%= ID %></Paragraph>
                                        </ListItem>
                                        <ListItem>
                                            <Paragraph>Name:<%= FavName %></Paragraph>
                                        </ListItem>
                                        <ListItem>
                                            <Paragraph>Address:<%= Address %></Paragraph>
                                        </ListItem>
                                        <ListItem>
                                            <Paragraph>Description:<%= Description %></Paragraph>
                                        </ListItem>
                                    </List>
            Form1.RichTextBox2.Text += XList.ToString & vbCr
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        LoadData()
    End Sub

    ''' <summary>
    ''' Any failure, such as a missing file or unreadable XML, ends in the single message in the
    ''' Catch.
    ''' </summary>
    Private Sub LoadData()
        Try
            Me.Text = "Internet Favourites Database - " & Form1.TextBox3.Text
            Dim ID As String = TextBox6.Text
            Dim x As XElement = XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")

            ' Each field joins the text of every element whose id matches, so no match gives an
            ' empty field.
            TextBox1.Text = New XElement("Root", From el In x.Elements("Favourite").Elements("Name") Where el.Attribute("id") = ID Select el)
            TextBox2.Text = New XElement("Root", From el In x.Elements("Favourite").Elements("Address") Where el.Attribute("id") = ID Select el)
            TextBox3.Text = New XElement("Root", From el In x.Elements("Favourite").Elements("Description") Where el.Attribute("id") = ID Select el)

            Dim Count As String = New XElement("Root", From el In x.Elements("Counter").Elements("Count") Select el)
            Label7.Text = "There are " & Count & " record(s) in the XML file"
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
