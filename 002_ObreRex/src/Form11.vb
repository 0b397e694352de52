''' <summary>
''' Builds two text outputs in Form1's rich text boxes: XML appointment records in RichTextBox1 and
''' WPF FlowDocument markup in RichTextBox2, with CheckBox1 and CheckBox2 choosing which output each
''' button writes to. Button1 writes the opening headers, WriteData appends one day per call, and
''' Button3 appends the counter and closing tags, so the output is only well formed when they run in
''' that order. LoadData reads a saved XML file and fills the entry fields with the day whose id
''' matches TextBox6, which holds the current record number for the whole form. The toolbar buttons
''' move that number through a RecordNav before reloading, and Button5 steps it through a range,
''' reloading and rewriting each record.
''' </summary>
Public Class Form11
    ''' <summary>
    ''' Record navigator. The toolbar handlers hand it TextBox6 and then call LoadData, which reads
    ''' whatever id TextBox6 holds afterwards.
    ''' </summary>
    Dim Nav As New MyDLL.RecordNav

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Writes the data to the RichTextBox1. Data needs to be updated to the XML form
        Dim Quote As String = TextBox7.Text
        Dim Month As String = ComboBox1.SelectedItem
        Dim Year As String = TextBox1.Text

        'CheckBox writes the file or not.
        If CheckBox1.Checked = True Then
            Dim XDatem As XElement = <Date>
                                         <Month><%= Month %></Month>
                                         <Year><%= Year %></Year>
                                     </Date>
            ' Opens the Appointments element without closing it; Button3 writes the matching end
            ' tag after the Counter element.
            Form1.RichTextBox1.Text += "<Appointments>" & vbCr & "<Type>Appointments</Type>" & vbCr & XDatem.ToString & vbCr
        End If
        If CheckBox2.Checked = True Then
            Dim XTitle As XElement = <Paragraph FontFamily="Arial" FontSize="20pt">
                Appointments for <%= Month %> , <%= Year %>
            </Paragraph>
            ' Opens the FlowDocument root with the WPF presentation namespace; Button3 closes it,
            ' and every List from WriteData goes between the two.
            Form1.RichTextBox2.Text += "<FlowDocument xmlns=" & Quote & "http://schemas.microsoft.com/winfx/2006/xaml/presentation" & Quote & ">" & vbCr & XTitle.ToString & vbCr
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'Counter. Always has to be the last in the loop.
        Dim Amount As String = TextBox6.Text
        If CheckBox1.Checked = True Then
            ' Written after all Day elements. LoadData reads this Count back as the record total
            ' shown in Label7.
            Dim XCount As XElement = <Counter>
                                         <Count><%= Amount %></Count>
                                     </Counter>

            Form1.RichTextBox1.Text += XCount.ToString & vbCr & "</Appointments>"
        End If
        If CheckBox2.Checked = True Then
            Form1.RichTextBox2.Text += "</FlowDocument>"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' WriteData converts TextBox6 to Integer, so non-numeric or blank text throws before
            ' anything is written, and that ends up as this prompt.
            WriteData()
        Catch ex As Exception
            MsgBox("Please insert the needed values")
        End Try
    End Sub
    Private Sub WriteData()
        'Writes the data to the RichTextBox1. Data needs to be updated to the XML form
        Dim Amount As Integer = TextBox6.Text
        Dim Dateem As String = TextBox15.Text
        Dim Tim1 As String = TextBox2.Text
        Dim App1 As String = TextBox3.Text
        Dim Tim2 As String = TextBox5.Text
        Dim App2 As String = TextBox4.Text
        Dim Tim3 As String = TextBox10.Text
        Dim App3 As String = TextBox9.Text
        Dim Tim4 As String = TextBox12.Text
        Dim App4 As String = TextBox11.Text
        Dim Tim5 As String = TextBox14.Text
        Dim App5 As String = TextBox13.Text

        'CheckBox writes the file or not.

        If CheckBox3.Checked = True Then
            ' Auto-numbering: if TextBox6 holds 4, this day is written with id 5 and TextBox6 then
            ' shows 5, ready for the next entry.
            Amount = Amount + 1
            TextBox6.Text = Amount
        End If
        If CheckBox1.Checked = True Then
            Dim XDay As XElement

            ' Every element of the day carries the same id attribute, because LoadData looks up
            ' each field separately by matching that attribute rather than by position inside a
            ' Day.
            XDay = <Day>
                         <%= <Date id=<%= Amount %>><%= Dateem %></Date> %>
                         <Entries>
                             <%= <Tim1 id=<%= Amount %>><%= Tim1 %></Tim1> %>
                             <%= <App1 id=<%= Amount %>><%= App1 %></App1> %>
                             <%= <Tim2 id=<%= Amount %>><%= Tim2 %></Tim2> %>
                             <%= <App2 id=<%= Amount %>><%= App2 %></App2> %>
                             <%= <Tim3 id=<%= Amount %>><%= Tim3 %></Tim3> %>
                             <%= <App3 id=<%= Amount %>><%= App3 %></App3> %>
                             <%= <Tim4 id=<%= Amount %>><%= Tim4 %></Tim4> %>
                             <%= <App4 id=<%= Amount %>><%= App4 %></App4> %>
                             <%= <Tim5 id=<%= Amount %>><%= Tim5 %></Tim5> %>
                             <%= <App5 id=<%= Amount %>><%= App5 %></App5> %>
                         </Entries>
                     </Day>

            ' Appended after earlier content, so it lands between the header from Button1 and the
            ' footer from Button3.
            Form1.RichTextBox1.Text = Form1.RichTextBox1.Text & XDay.ToString & vbCr
        End If
        If CheckBox2.Checked = True Then
            Dim XDayr2 As XElement
            ' Display version of the same day: one list item for the id, one for the date and one
            ' "time : appointment" line for each of the five slots.
            XDayr2 = <List FontFamily="Arial" FontSize="11pt">
                         <ListItem>
                             <Paragraph><%= "ID:" %><%= Amount %></Paragraph>
                         </ListItem>
                         <ListItem>
                             <Paragraph><%= "Date:" %><%= Dateem %></Paragraph>
                         </ListItem>
                         <ListItem>
                             <Paragraph><%= Tim1 %><%= " : " %><%= App1 %></Paragraph>
                         </ListItem>
                         <ListItem>
                             <Paragraph><%= Tim2 %><%= " : " %><%= App2 %></Paragraph>
                         </ListItem>
                         <ListItem>
                             <Paragraph><%= Tim3 %><%= " : " %><%= App3 %></Paragraph>
                         </ListItem>
                         <ListItem>
                             <Paragraph><%= Tim4 %><%= " : " %><%= App4 %></Paragraph>
                         </ListItem>
                         <ListItem>
                             <Paragraph><%= Tim5 %><%= " : " %><%= App5 %></Paragraph>
                         </ListItem>
                     </List>
            Form1.RichTextBox2.Text = Form1.RichTextBox2.Text & XDayr2.ToString & vbCr
        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'Loads the Data from XML file to be able to browse the records
        LoadData()
    End Sub
    Private Sub LoadData()
        Try
            Dim Count As String
            'load
            Me.Text = "Appointments Database - " & Form1.TextBox3.Text
            Dim ID = TextBox6.Text
            ' The file path joins Form1.TextBox7 and Form1.TextBox3 and adds ".xml", so TextBox7
            ' is expected to end with a folder separator. A missing or malformed file throws and
            ' is reported by the Catch below.
            Dim xelx = XElement.Load(Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
            ' Keeps the Date element of every Day whose id attribute matches the text in TextBox6;
            ' the same query shape repeats for each time and appointment field below.
            Dim qu1 = From el In xelx.Elements("Day").Elements("Date") _
                               Where el.Attribute("id") = ID Select el
            ' The matches are wrapped in a Root element, and converting that to String yields the
            ' joined text of all matches. Two days sharing an id therefore merge into one box, and
            ' no match clears it.
            Dim XElem1 As XElement = New XElement("Root", From el In qu1 Select el)
            Dim Dat1 As String = XElem1
            TextBox15.Text = Dat1

            Dim qu2 = From el In xelx.Elements("Day").Elements("Entries").Elements("Tim1") _
                               Where el.Attribute("id") = ID Select el
            Dim XElem2 As XElement = New XElement("Root", From el In qu2 Select el)
            Dim Dat2 As String = XElem2
            TextBox2.Text = Dat2

            Dim qu3 = From el In xelx.Elements("Day").Elements("Entries").Elements("App1") _
                              Where el.Attribute("id") = ID Select el
            Dim XElem3 As XElement = New XElement("Root", From el In qu3 Select el)
            Dim Dat3 As String = XElem3
            TextBox3.Text = Dat3

            Dim qu4 = From el In xelx.Elements("Day").Elements("Entries").Elements("Tim2") _
                              Where el.Attribute("id") = ID Select el
            Dim XElem4 As XElement = New XElement("Root", From el In qu4 Select el)
            Dim Dat4 As String = XElem4
            TextBox5.Text = Dat4

            Dim qu5 = From el In xelx.Elements("Day").Elements("Entries").Elements("App2") _
                             Where el.Attribute("id") = ID Select el
            Dim XElem5 As XElement = New XElement("Root", From el In qu5 Select el)
            Dim Dat5 As String = XElem5
            TextBox4.Text = Dat5

            Dim qu6 = From el In xelx.Elements("Day").Elements("Entries").Elements("Tim3") _
                             Where el.Attribute("id") = ID Select el
            Dim XElem6 As XElement = New XElement("Root", From el In qu6 Select el)
            Dim Dat6 As String = XElem6
            TextBox10.Text = Dat6

            Dim qu7 = From el In xelx.Elements("Day").Elements("Entries").Elements("App3") _
                             Where el.Attribute("id") = ID Select el
            Dim XElem7 As XElement = New XElement("Root", From el In qu7 Select el)
            Dim Dat7 As String = XElem7
            TextBox9.Text = Dat7

            Dim qu8 = From el In xelx.Elements("Day").Elements("Entries").Elements("Tim4") _
                             Where el.Attribute("id") = ID Select el
            Dim XElem8 As XElement = New XElement("Root", From el In qu8 Select el)
            Dim Dat8 As String = XElem8
            TextBox12.Text = Dat8


            Dim qu9 = From el In xelx.Elements("Day").Elements("Entries").Elements("App4") _
                            Where el.Attribute("id") = ID Select el
            Dim XElem9 As XElement = New XElement("Root", From el In qu9 Select el)
            Dim Dat9 As String = XElem9
            TextBox11.Text = Dat9

            Dim qu10 = From el In xelx.Elements("Day").Elements("Entries").Elements("Tim5") _
                            Where el.Attribute("id") = ID Select el
            Dim XElem10 As XElement = New XElement("Root", From el In qu10 Select el)
            Dim Dat10 As String = XElem10
            TextBox14.Text = Dat10

            Dim qu11 = From el In xelx.Elements("Day").Elements("Entries").Elements("App5") _
                             Where el.Attribute("id") = ID Select el
            Dim XElem11 As XElement = New XElement("Root", From el In qu11 Select el)
            Dim Dat11 As String = XElem11
            TextBox13.Text = Dat11

            ' Month and Year come from the Date header that Button1 writes directly under the
            ' root, not from the Date inside a Day.
            Dim qu12 = From el In xelx.Elements("Date").Elements("Month") Select el
            Dim XElem12 As XElement = New XElement("Root", From el In qu12 Select el)
            Dim Dat12 As String = XElem12
            ComboBox1.SelectedItem = Dat12

            Dim qu13 = From el In xelx.Elements("Date").Elements("Year") Select el
            Dim XElem13 As XElement = New XElement("Root", From el In qu13 Select el)
            Dim Dat13 As String = XElem13
            TextBox1.Text = Dat13

            ' Reads the Counter that Button3 wrote. The label shows its text as is, so it is only
            ' right if the Count was kept current.
            Dim qu15 = From el In xelx.Elements("Counter").Elements("Count") Select el
            Dim XElem15 As XElement = New XElement("Root", From el In qu15 Select el)
            Count = XElem15
            Label7.Text = "There are " & Count & " record(s) in the XML file"
        Catch
            MsgBox("No file has been loaded.")
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' The IDs are compared as numbers, so "05" ends at 5, and an end at or below the
            ' start copies nothing. Starting at 2 with an end of 5 transcribes records 3, 4 and 5.
            Do Until CInt(TextBox6.Text) >= CInt(TextBox8.Text)
                ' The loop advances TextBox6 itself, so CheckBox3 is cleared to keep WriteData
                ' from adding 1 again. Otherwise, after record 3 is loaded it would be written as
                ' id 4 and the loop would skip ahead.
                CheckBox3.CheckState = CheckState.Unchecked
                Dim a As Integer = TextBox6.Text
                a += 1
                TextBox6.Text = a

                ' LoadData fills the fields from the file at the new id, then WriteData appends
                ' them to the checked outputs. LoadData handles its own errors, so a missing file
                ' or id does not stop the loop.
                LoadData()
                WriteData()
            Loop
        Catch ex As Exception
            ' Reached when TextBox6 or TextBox8 can't be converted with CInt, or when WriteData
            ' throws.
            MsgBox("Choose a proper range.")
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Each toolbar handler changes TextBox6 through Nav and then reloads, so the fields always
        ' show the record Nav chose.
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
        ' Unlike the other moves, GoToLast is also given the file path, built the same way as in
        ' LoadData.
        Nav.GoToLast(TextBox6, Form1.TextBox7.Text & Form1.TextBox3.Text & ".xml")
        LoadData()
    End Sub
End Class
