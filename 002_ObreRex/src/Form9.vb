Imports System.Math
Imports System.Xml
Imports System.Xml.Linq
Imports MyDLL

''' <summary>
''' Reads its file path from Form1 and writes output into Form1's and Form13's rich text boxes
''' rather than to disk.
''' </summary>
Public Class Form9

    Private Nav As New RecordNav

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Purpose of this button is to write a start tag, which I'm basically doing by writing a personal name for each dataconfiguration

        Dim Quote As String = TextBox7.Text
        Dim Owner As String = TextBox1.Text

        If CheckBox1.Checked Then 'Here is the xml writing part I started with labeling a name then proceded to add the data to fit into that data.
            Dim OwnerEle As XElement = <Owner><%= Owner %></Owner>    ' Remember OwnerEle is the xml element you are going to ultimately put in the richtextbox
            Form1.RichTextBox1.Text += "<Account>" & ControlChars.Cr & "<Type>Accounting</Type>" & ControlChars.Cr & OwnerEle.ToString & ControlChars.Cr
        End If

        If CheckBox2.Checked Then 'Change this to xaml, thus saying the format is xml of a certain style

            Dim XamlEle As XElement = <Paragraph FontFamily="Arial" FontSize="20pt">
                Account History: Transactions for <%= Owner %></Paragraph>
            ' Quote comes from TextBox7, which starts as a double quote, and wraps the xmlns value.
            Form1.RichTextBox2.Text = Form1.RichTextBox2.Text & "<FlowDocument xmlns=" & Quote & "http://schemas.microsoft.com/winfx/2006/xaml/presentation" & Quote & ">" & ControlChars.Cr & XamlEle.ToString & ControlChars.Cr

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Purpose of this button is just to close the ending tag, which is what I'm doing.

        Dim ReData As String = TextBox6.Text

        If CheckBox1.Checked Then
            Dim XmlDataCount As XElement = <Counter><Count><%= ReData %></Count></Counter>
            ' Count is TextBox6 as it stands, so it should equal the last ID written. LoadData and
            ' Button6 read it as the record count.
            Form1.RichTextBox1.Text += XmlDataCount.ToString & ControlChars.Cr & "</Account>"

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
        'Purpose of this button is to calculate items with the use of either deposit balance or withdraw ballance

        Dim Balance As String = TextBox9.Text
        Try

            ' Add runs before Remove; if Remove fails the balance is put back as it was. Example:
            ' balance 100, added 50, removed 20 gives 130; pressing again gives 160.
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
        'Purpose of this button is to write the date, type, person, if borrowed, if deposited, and the balance

        Dim ReData As Integer = 0

        ' A non-numeric ID throws here; WriteData has no handler, and its callers catch it.
        ReData = TextBox6.Text
        Dim Date_u As String = TextBox2.Text
        Dim DoT As String = ComboBox1.SelectedItem
        Dim By_u As String = TextBox3.Text
        Dim Added_u As String = TextBox4.Text
        Dim Removed_u As String = TextBox5.Text
        Dim Balance_u As String = TextBox9.Text

        ' With Auto ID on, the ID is raised before writing, so a box showing 3 writes a record
        ' with id 4.
        If CheckBox3.Checked Then ReData += 1 : TextBox6.Text = ReData

        ' Refer to Microsoft's LINQ webpage for xml writing with LINQ --> It's your bible man...
        If CheckBox1.Checked Then 'THIS IS for the XML DOCUMENT

            Dim XDoc As XElement = _
            <Transaction>
                <Dat id=<%= ReData %>><%= Date_u %></Dat>
                <Type id=<%= ReData %>><%= DoT %></Type>
                <Person id=<%= ReData %>><%= By_u %></Person>
                <Add id=<%= ReData %>><%= Added_u %></Add>
                <Remove id=<%= ReData %>><%= Removed_u %></Remove>
                <Balance id=<%= ReData %>><%= Balance_u %></Balance>
            </Transaction>
            ' ControlChars.Cr is a lone carriage return, not a CrLf pair.
            Form1.RichTextBox1.Text += XDoc.ToString & ControlChars.Cr

        End If

        If CheckBox2.Checked Then 'This is for the flowdocument if not xml doc

        Dim XDoc As XElement = _
        <List FontFamily="Arial" FontSize="11pt">
                                    <ListItem>
                                        <Paragraph>ID:<%= ReData %></Paragraph>
                                    </ListItem>
                                    <ListItem>
                                        <Paragraph>Date of Transaction:<%= Date_u %></Paragraph>
                                    </ListItem>
                                    <ListItem>
                                        <Paragraph>Type of Transaction:<%= DoT %></Paragraph>
                                    </ListItem>
                                    <ListItem>
                                        <Paragraph>By whom:<%= By_u %></Paragraph>
                                    </ListItem>
                                    <ListItem>
                                        <Paragraph>Money Added:<%= Added_u %></Paragraph>
                                    </ListItem>
                                    <ListItem>
                                        <Paragraph>Money Removed:<%= Removed_u %></Paragraph>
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
    ''' passed on. Callers keep running after a failed load.
    ''' </summary>
    Private Sub LoadData()
        Try

            ' Purpose is to Load the data

            ' Loading Section
            Dim IdText As String

            Me.Text = "Accounting Database - " & Form1.TextBox3.Text

            IdText = TextBox6.Text

            ' The path is Form1.TextBox7, then Form1.TextBox3, then ".xml", with no separator
            ' added, so TextBox7 must end with one. ToolStripButton4 builds the same path.
            Dim x = System.Xml.Linq.XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")

            ' Each field collects every element whose id attribute matches TextBox6. Turning the
            ' Root wrapper into a string joins their text, so no match gives an empty field and a
            ' duplicate id gives both values run together.
            TextBox2.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Dat") Where el.Attribute("id") = IdText Select el)
            ComboBox1.SelectedItem = CStr(New XElement("Root", From el In x.Elements("Transaction").Elements("Type") Where el.Attribute("id") = IdText Select el))
            TextBox3.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Person") Where el.Attribute("id") = IdText Select el)
            TextBox4.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Add") Where el.Attribute("id") = IdText Select el)
            TextBox5.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Remove") Where el.Attribute("id") = IdText Select el)
            TextBox9.Text = New XElement("Root", From el In x.Elements("Transaction").Elements("Balance") Where el.Attribute("id") = IdText Select el)

            TextBox1.Text = New XElement("Root", From el In x.Elements("Owner") Select el)
            Dim XLoadCount As String = New XElement("Root", From el In x.Elements("Counter").Elements("Count") Select el)
            Label7.Text = "There are " & XLoadCount & " record(s) in the XML file" 'This picks up how many people are in the database of Accounting

        Catch ex As Exception
            MsgBox("No file has been loaded.")
        End Try

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' Purpose of this subroutine is to transcribe the data from one xml file to another

        Try

            ' The IDs are compared as numbers, so "05" ends at 5, and an end at or below the
            ' start copies nothing.
            While CInt(TextBox6.Text) < CInt(TextBox8.Text)  'Checks to see if the end is reached

                ' Unchecked so WriteData does not raise the ID a second time after the step below.
                CheckBox3.CheckState = CheckState.Unchecked 'Make sour the automate ID is unchecked

                Dim i As Integer
                i = TextBox6.Text
                i += 1 : TextBox6.Text = i

                LoadData() : WriteData() 'Trigger the two different buttons

            End While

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

        ' Purpose of this button is to create an xml table out of the XML file that has already been created.

        Try
            Form13.Show() 'This form, 13, will take in the screening
            CheckBox3.CheckState = CheckState.Unchecked 'Makes sour the automate ID is unchecked
            ' Loading ID 0 fills TextBox1 with the Owner used for the start tag below.
            TextBox6.Text = 0
            LoadData()
            Dim i, y As Integer
            Dim Date_u As String = ""
            Dim DoT As String = ""
            Dim By_u As String = ""
            Dim Added_u As String = ""
            Dim Removed_u As String = ""
            Dim Balance_u As String = "" 'All this data is actually the data that has been imputed.
            i = TextBox6.Text 'Catches the text and places into a normal number variable from a  text to get the count

            Dim XmlData As XElement = XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")  'Load the document
            Dim XDocCount As XElement = New XElement("Root", From el In XmlData.Elements("Counter").Elements("Count") Select el)
            ' An empty Count fails here and ends in "Processing Failed!". A Count of 0 writes no
            ' transactions.
            y = XDocCount 'This is where I read the xml file from dataconfig1 (original DATA PAGE)

            'Cheating at it's finest...
            'Starting Tag
            Dim OwnerEle As XElement = <Owner><%= TextBox1.Text %></Owner>
            ' The start tag, the Counter and the closing tag are always written. Form13's text is
            ' appended to, not cleared, so each press adds another Account.
            Form13.RichTextBox1.Text += "<Account>" & ControlChars.Cr & "<Type>Accounting</Type>" & ControlChars.Cr & OwnerEle.ToString & ControlChars.Cr

            ' IDs 1 through Count are loaded in turn. An ID missing from the file gives a record
            ' with empty fields.
            While y <> i 'Cheatingly, by using only select statements, I found it easier to rewire the data by string coding.

                i += 1 : TextBox6.Text = i ' Funny, I have to do some turnaround to what happens in load button.

                LoadData()

                Date_u = TextBox2.Text
                DoT = ComboBox1.SelectedItem
                By_u = TextBox3.Text
                Added_u = TextBox4.Text
                Removed_u = TextBox5.Text
                Balance_u = TextBox9.Text

                ' Unlike WriteData, the id goes on Transaction rather than on each child.
                Dim X = _
                    <Transaction id=<%= i %>>
                        <Dat><%= Date_u %></Dat>
                        <Type><%= DoT %></Type>
                        <Person><%= By_u %></Person>
                        <Add><%= Added_u %></Add>
                        <Remove><%= Removed_u %></Remove>
                        <Balance><%= Balance_u %></Balance>
                    </Transaction>
                Form13.RichTextBox1.Text += X.ToString & ControlChars.Cr

            End While

            Dim Data_Imputed As String = TextBox6.Text
            Dim XCount = <Counter><Count><%= Data_Imputed %></Count></Counter>
            Form13.RichTextBox1.Text += XCount.ToString & ControlChars.Cr & "</Account>"

        Catch ex As Exception
            MsgBox("Processing Failed!")
        End Try

    End Sub

End Class
