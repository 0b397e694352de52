Imports MyDLL

''' <summary>
''' Stock taking records, written like the Accounting screen (Form9): XML into Form1.RichTextBox1,
''' XAML into Form1.RichTextBox2, and a table XML into Form13.RichTextBox1.
''' </summary>
Public Class Form7

    Private Nav As New RecordNav

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the root; it stays open until End File appends the Counter and the closing tag.

        Dim Quote As String = TextBox7.Text

        If CheckBox1.Checked Then
            Form1.RichTextBox1.Text += "<Stock>" & ControlChars.Cr & "<Type>Stock Taking</Type>" & ControlChars.Cr
        End If

        If CheckBox2.Checked Then

            Dim XamlEle As XElement = <Paragraph FontFamily="Arial" FontSize="20pt">Stock Taking: Item Transactions</Paragraph>
            ' Quote comes from TextBox7, which starts as a double quote, and wraps the xmlns value.
            Form1.RichTextBox2.Text = Form1.RichTextBox2.Text & "<FlowDocument xmlns=" & Quote & "http://schemas.microsoft.com/winfx/2006/xaml/presentation" & Quote & ">" & ControlChars.Cr & XamlEle.ToString & ControlChars.Cr

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Count is TextBox6 as it stands, so it should equal the last ID written.

        Dim ReData As String = TextBox6.Text

        If CheckBox1.Checked Then
            Dim XmlDataCount As XElement = <Counter><Count><%= ReData %></Count></Counter>
            Form1.RichTextBox1.Text += XmlDataCount.ToString & ControlChars.Cr & "</Stock>"
        End If

        If CheckBox2.Checked Then
            Form1.RichTextBox2.Text += "</FlowDocument>"
        End If

    End Sub

    Private Sub Add()

        Dim Add_Come As Double
        Dim Add_From As Double
        Dim Add_To As Double

        ' Text converts to Double with the current culture; empty or non-numeric text throws.
        Add_From = TextBox9.Text
        Add_Come = TextBox4.Text
        Add_To = Add_From + Add_Come

        TextBox9.Text = Add_To

    End Sub

    Private Sub Remove()

        Dim Remove_From As Double
        Dim Remove_To As Double
        Dim Remove_Come As Double

        Remove_From = TextBox9.Text
        Remove_Come = TextBox5.Text
        Remove_To = Remove_From - Remove_Come

        TextBox9.Text = Remove_To

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Adds the items added and takes off the items removed on the balance.

        Dim Balance As String = TextBox9.Text
        Try

            ' Add runs before Remove; if Remove fails the balance is put back as it was.
            Add()
            Remove()

        Catch ex As Exception
            TextBox9.Text = Balance
            MsgBox("Please insert the needed values")
        End Try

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
        Dim Date_u As String = TextBox2.Text
        Dim Item_u As String = TextBox3.Text
        Dim Added_u As String = TextBox4.Text
        Dim Removed_u As String = TextBox5.Text
        Dim Balance_u As String = TextBox9.Text

        ' With Auto ID on, the ID is raised before writing, so a box showing 3 writes a record
        ' with id 4.
        If CheckBox3.Checked Then ReData += 1 : TextBox6.Text = ReData

        If CheckBox1.Checked Then

            Dim XDoc As XElement = _
            <Transaction>
                <Dat id=<%= ReData %>><%= Date_u %></Dat>
                <Item id=<%= ReData %>><%= Item_u %></Item>
                <Add id=<%= ReData %>><%= Added_u %></Add>
                <Remove id=<%= ReData %>><%= Removed_u %></Remove>
                <Balance id=<%= ReData %>><%= Balance_u %></Balance>
            </Transaction>
            Form1.RichTextBox1.Text += XDoc.ToString & ControlChars.Cr

        End If

        If CheckBox2.Checked Then

            Dim XDoc As XElement = _
            <List FontFamily="Arial" FontSize="11pt">
                <ListItem>
                    <Paragraph>ID:<%= ReData %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Date:<%= Date_u %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Item:<%= Item_u %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Items Added:<%= Added_u %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Items Removed:<%= Removed_u %></Paragraph>
                </ListItem>
                <ListItem>
                    <Paragraph>Balance:<%= Balance_u %></Paragraph>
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

            Me.Text = "Stock Taking Database - " & Form1.TextBox3.Text

            IdText = TextBox6.Text

            Dim x = System.Xml.Linq.XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")

            ' Each field joins the text of every element whose id matches TextBox6, so no match
            ' gives an empty field.
            TextBox2.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Dat") Where el.Attribute("id") = IdText Select el)
            TextBox3.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Item") Where el.Attribute("id") = IdText Select el)
            TextBox4.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Add") Where el.Attribute("id") = IdText Select el)
            TextBox5.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Remove") Where el.Attribute("id") = IdText Select el)
            TextBox9.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Balance") Where el.Attribute("id") = IdText Select el)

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

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        ' Makes a table XML, read by Form13.ViewTable, out of the XML file already saved.

        Try
            Form13.Show()
            CheckBox3.CheckState = CheckState.Unchecked
            TextBox6.Text = 0
            Dim i, y As Integer
            Dim Date_u As String = ""
            Dim Item_u As String = ""
            Dim Added_u As String = ""
            Dim Removed_u As String = ""
            Dim Balance_u As String = ""
            i = TextBox6.Text

            Dim XmlData As XElement = XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
            Dim XDocCount As XElement = New XElement("Root", From el In XmlData.Elements("Counter").Elements("Count") Select el)
            ' An empty Count fails here and ends in "Processing Failed!".
            y = XDocCount

            ' The start tag, the Counter and the closing tag are always written. Form13's text is
            ' appended to, not cleared.
            Form13.RichTextBox1.Text += "<Stock>" & ControlChars.Cr & "<Type>Stock Taking</Type>" & ControlChars.Cr

            ' IDs 1 through Count are loaded in turn.
            While y <> i

                i += 1 : TextBox6.Text = i

                LoadData()

                Date_u = TextBox2.Text
                Item_u = TextBox3.Text
                Added_u = TextBox4.Text
                Removed_u = TextBox5.Text
                Balance_u = TextBox9.Text

                ' Unlike WriteData, the id goes on Transaction rather than on each child.
                Dim X = _
                    <Transaction id=<%= i %>>
                        <Dat><%= Date_u %></Dat>
                        <Item><%= Item_u %></Item>
                        <Add><%= Added_u %></Add>
                        <Remove><%= Removed_u %></Remove>
                        <Balance><%= Balance_u %></Balance>
                    </Transaction>
                Form13.RichTextBox1.Text += X.ToString & ControlChars.Cr

            End While

            Dim Data_Imputed As String = TextBox6.Text
            Dim XCount = <Counter><Count><%= Data_Imputed %></Count></Counter>
            Form13.RichTextBox1.Text += XCount.ToString & ControlChars.Cr & "</Stock>"

        Catch ex As Exception
            MsgBox("Processing Failed!")
        End Try

    End Sub

End Class
