''' <summary>
''' Reads and writes a contact address book kept as XML, in which each Contact element has nine
''' child fields that each carry the record's id attribute, followed by a Counter/Count element
''' holding the record total. The public fields act as one current record. LoadData fills them from
''' the file at a given address by id, WriteData appends them as XML to the shared rtb buffer, and
''' Save writes that buffer to Address. Adding or editing a record rebuilds the whole file in a
''' fixed order: header, records copied by Transcribe, the new or edited record, the counter, then
''' Save. The export methods walk ids 1 to Count through LoadData, render each record as table XML,
''' HTML or plain text, and hand the result to a separate writer object. ID, Address, Trans and the
''' record fields are shared by every method, so each call overwrites whatever an earlier call left
''' there.
''' </summary>
Public Class Contacts

    'UTILITY VARIABLES
    Dim Types As New Types

    'Did you know that if you wish to receive values from this class, you have to declare the variables as public? Hence 'Public Address As String'... then the class can give the variable whatever value is assigned during the execution of procedures.

    ''''''''''''''''''''''''''''''''''''''''''''''  VARIABLES    '''''''''''''''''''''''''''''''''''''''''''''
    Public Address As String = ""
    ''' <summary>
    ''' Current record id. The loops also use it as their counter, so after any loop it holds the
    ''' last id processed.
    ''' </summary>
    Public ID As Integer = 0
    ''' <summary>
    ''' Record total, filled by LoadData from the file's Counter/Count element.
    ''' </summary>
    Public Count As Integer = 0
    ''' <summary>
    ''' Upper bound for Transcribe. AddRecord and SaveRecord set it before they copy a range.
    ''' </summary>
    Public Trans As Integer = 0
    ''' <summary>
    ''' Fields of the current record, all strings and blank by default. LoadData fills them and
    ''' WriteData serialises them.
    ''' </summary>
    Public PrevID As String = ""
    Public Name As String = ""
    Public Surname As String = ""
    Public Email1 As String = ""
    Public Email2 As String = ""
    Public Email3 As String = ""
    Public Title As String = ""
    Public Tel1 As String = ""
    Public Tel2 As String = ""

    ''' <summary>
    ''' Shared buffer that WriteBeginning, WriteData and WriteEnding append to and Save writes out.
    ''' The export functions declare a local rtb of the same name, so they leave this one untouched.
    ''' </summary>
    Public rtb As New RichTextBox

    ''' <summary>
    ''' Blanks only the nine record fields. ID, Count, Trans, Address and rtb keep their values.
    ''' </summary>
    Public Sub ResetRecord()
        PrevID = ""
        Name = ""
        Surname = ""
        Email1 = ""
        Email2 = ""
        Email3 = ""
        Title = ""
        Tel1 = ""
        Tel2 = ""
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''  SAVE  '''''''''''''''''''''''''''''''''''''''''''''
    Public Sub WriteBeginning()
        ' The extra vbCr leaves a blank line after the header when it goes through rtb, unlike the
        ' Box overload.
        rtb.Text += BeginFileXml() & vbCr
    End Sub
    Public Function BeginFileXml() As String
        ' Leaves Contacts open. The text becomes well-formed only once EndFileXml appends the
        ' counter and the closing tag.
        Return "<Contacts>" & vbCr & _
               "<Type>" & Types.Contacts & "</Type>" & vbCr
    End Function
    Public Function BeginFileXaml() As String
        ' Opens a FlowDocument in the XAML presentation namespace. EndFileXaml supplies the
        ' matching close.
        Return "<FlowDocument xmlns=""http://schemas.microsoft.com/winfx/2006/xaml/presentation"">" & vbCr
    End Function

    ''' <summary>
    ''' The Box versions append to an editor box, as the database forms append to Form1's editors.
    ''' </summary>
    Public Sub BeginFileXml(ByVal Box As RichTextBox)
        ' Adds no trailing vbCr, so the next text written to Box starts on the same line as the
        ' Type element.
        Box.Text += BeginFileXml()
    End Sub
    Public Sub BeginFileXaml(ByVal Box As RichTextBox)
        Box.Text += BeginFileXaml()
    End Sub
    Public Sub WriteDataXml(ByVal ID As Integer, ByVal PrevID As String, ByVal Name As String, ByVal Surname As String,
                           ByVal Email1 As String, ByVal Email2 As String, ByVal Email3 As String, ByVal Title As String,
                           ByVal Tel1 As String, ByVal Tel2 As String, ByVal Box As RichTextBox)
        ' XElement.ToString escapes characters such as & and < in the field values, so the text in
        ' Box stays parseable XML.
        Box.Text += MakeDataXml(ID, PrevID, Name, Surname, Email1, Email2, Email3, Title, Tel1, Tel2).ToString & vbCr
    End Sub
    Public Sub WriteDataXaml(ByVal ID As Integer, ByVal PrevID As String, ByVal Name As String, ByVal Surname As String,
                           ByVal Email1 As String, ByVal Email2 As String, ByVal Email3 As String, ByVal Title As String,
                           ByVal Tel1 As String, ByVal Tel2 As String, ByVal Box As RichTextBox)
        ' Same arguments as WriteDataXml but appends the labelled XAML list instead of a Contact
        ' element.
        Box.Text += MakeDataXaml(ID, PrevID, Name, Surname, Email1, Email2, Email3, Title, Tel1, Tel2).ToString & vbCr
    End Sub

    ''' <summary>
    ''' Appends the current fields to rtb as one Contact element under the given id.
    ''' </summary>
    Public Sub WriteData(ByVal id As String)
        ' The string id is converted to Integer by assignment. Non-numeric text throws here,
        ' before anything is appended.
        Me.ID = id
        rtb.Text += MakeDataXml(Me.ID, PrevID, Name, Surname, Email1, Email2, Email3, Title, Tel1, Tel2).ToString & vbCr
    End Sub

    Public Function MakeDataXml(ByVal ID As Integer, ByVal PrevID As String, ByVal Name As String, ByVal Surname As String,
                           ByVal Email1 As String, ByVal Email2 As String, ByVal Email3 As String, ByVal Title As String,
                           ByVal Tel1 As String, ByVal Tel2 As String) As XElement

        ' The id goes on every child instead of on Contact because the Load functions search the
        ' children by that attribute. For example, ID 3 and Name "Ann" give <Name
        ' id="3">Ann</Name>.
        Dim ContactXml As XElement =
<Contact>
    <PrevID id=<%= ID %>><%= PrevID %></PrevID>
    <Title id=<%= ID %>><%= Title %></Title>
    <Name id=<%= ID %>><%= Name %></Name>
    <Surname id=<%= ID %>><%= Surname %></Surname>
    <Email1 id=<%= ID %>><%= Email1 %></Email1>
    <Email2 id=<%= ID %>><%= Email2 %></Email2>
    <Email3 id=<%= ID %>><%= Email3 %></Email3>
    <Tel1 id=<%= ID %>><%= Tel1 %></Tel1>
    <Tel2 id=<%= ID %>><%= Tel2 %></Tel2>
</Contact>
        Return ContactXml
    End Function

    Public Function MakeDataXaml(ByVal ID As Integer, ByVal PrevID As String, ByVal Name As String, ByVal Surname As String,
                           ByVal Email1 As String, ByVal Email2 As String, ByVal Email3 As String, ByVal Title As String,
                           ByVal Tel1 As String, ByVal Tel2 As String) As XElement

        ' Each field becomes a labelled paragraph, and the ID appears only as text, e.g. "ID:3".
        ' No id attribute is written.
        Dim ContactXml As XElement =
<List FontFamily="Arial" FontSize="11pt">
    <ListItem>
        <Paragraph>ID:<%= ID %></Paragraph>
    </ListItem>
    <ListItem>
        <Paragraph>Previous ID:<%= PrevID %></Paragraph>
    </ListItem>
    <ListItem>
        <Paragraph>Title:<%= Title %></Paragraph>
    </ListItem>
    <ListItem>
        <Paragraph>Name:<%= Name %></Paragraph>
    </ListItem>
    <ListItem>
        <Paragraph>Surname:<%= Surname %></Paragraph>
    </ListItem>
    <ListItem>
        <Paragraph>Email 1:<%= Email1 %></Paragraph>
    </ListItem>
    <ListItem>
        <Paragraph>Email 2:<%= Email2 %></Paragraph>
    </ListItem>
    <ListItem>
        <Paragraph>Email 3:<%= Email3 %></Paragraph>
    </ListItem>
    <ListItem>
        <Paragraph>Tel 1:<%= Tel1 %></Paragraph>
    </ListItem>
    <ListItem>
        <Paragraph>Tel 2:<%= Tel2 %></Paragraph>
    </ListItem>
</List>
        Return ContactXml
    End Function

    Public Sub WriteEnding()
        ' The counter is taken from ID, so the count written is whatever ID holds at this moment.
        ' WriteSkeleton sets it to 0 first.
        rtb.Text += EndFileXml(ID)
    End Sub
    Public Function EndFileXml(ByVal Count As String) As String
        ' Count is a String parameter, so an Integer ID passed in is converted implicitly before
        ' it is embedded.
        Dim CountXml As XElement =
<Counter>
    <Count><%= Count %></Count>
</Counter>
        Return CountXml.ToString & vbCr & _
               "</Contacts>"
    End Function
    Public Function EndFileXaml() As String
        Return "</FlowDocument>"
    End Function
    Public Sub EndFileXml(ByVal Box As RichTextBox, ByVal Count As String)
        ' Box overload of EndFileXml. It appends the counter and the closing Contacts tag with no
        ' trailing vbCr.
        Box.Text += EndFileXml(Count)
    End Sub
    Public Sub EndFileXaml(ByVal Box As RichTextBox)
        Box.Text += EndFileXaml()
    End Sub

    ''' <summary>
    ''' Builds an empty book in rtb: header, a counter of 0 and the closing tag. It appends without
    ''' clearing rtb, and the caller must call Save to write it out.
    ''' </summary>
    Public Sub WriteSkeleton()
        ID = 0
        WriteBeginning()
        WriteEnding()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''' LOAD XML  '''''''''''''''''''''''''''''''''''''''''''
    Public Sub LoadData(ByVal ID As String, ByVal Address As String)

        ' Each Load function below reparses the file at Address, so one LoadData call reads the
        ' file ten times. An id with no matching elements leaves every field "".
        Me.ID = ID
        Me.Address = Address
        Title = LoadTitle(Me.ID, Me.Address)
        Name = LoadName(Me.ID, Me.Address)
        Surname = LoadSurname(Me.ID, Me.Address)
        Email1 = LoadEmail1(Me.ID, Me.Address)
        Email2 = LoadEmail2(Me.ID, Me.Address)
        Email3 = LoadEmail3(Me.ID, Me.Address)
        Tel1 = LoadTel1(Me.ID, Me.Address)
        Tel2 = LoadTel2(Me.ID, Me.Address)
        PrevID = LoadPrevID(Me.ID, Me.Address)
        ' LoadCount returns a string that is converted to Integer here. A file without a Counter
        ' yields "", and that conversion fails.
        Count = LoadCount(Me.Address)
    End Sub

    ''' <summary>
    ''' Loads record ID into the given boxes and writes the record count to CountLabel.
    ''' </summary>
    Public Sub LoadData(ByVal ID As String, ByVal Address As String, ByVal Title As TextBox, ByVal Name As TextBox,
                        ByVal Surname As TextBox, ByVal Email1 As TextBox, ByVal Email2 As TextBox, ByVal Email3 As TextBox,
                        ByVal Tel1 As TextBox, ByVal Tel2 As TextBox, ByVal PrevID As TextBox, ByVal CountLabel As Label)
        ' Fills the fields first and only then copies them into the boxes, so the boxes and the
        ' fields match afterwards.
        LoadData(ID, Address)
        Title.Text = Me.Title
        Name.Text = Me.Name
        Surname.Text = Me.Surname
        Email1.Text = Me.Email1
        Email2.Text = Me.Email2
        Email3.Text = Me.Email3
        Tel1.Text = Me.Tel1
        Tel2.Text = Me.Tel2
        PrevID.Text = Me.PrevID
        ' For example, a Count of 4 shows "There are 4 record(s) in the XML file".
        CountLabel.Text = "There are " & Me.Count & " record(s) in the XML file"
    End Sub

    Public Function LoadTitle(ByVal ID As String, ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        ' The matches are wrapped in a new Root element, whose Value joins the text of all
        ' matches. A missing id gives "" instead of an exception, and two Title elements with the
        ' same id, "Mr" and "Dr", give "MrDr".
        Dim ContactXml As XElement =
    New XElement("Root", From el In ContactElement.Elements("Contact").Elements("Title") Where el.Attribute("id") = ID Select el)
        Return ContactXml.Value
    End Function

    ''' <summary>
    ''' LoadName through LoadPrevID repeat LoadTitle's query and differ only in the child element
    ''' name they select.
    ''' </summary>
    Public Function LoadName(ByVal ID As String, ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        Dim ContactXml As XElement =
    New XElement("Root", From el In ContactElement.Elements("Contact").Elements("Name") Where el.Attribute("id") = ID Select el)
        Return ContactXml.Value
    End Function

    Public Function LoadSurname(ByVal ID As String, ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        Dim ContactXml As XElement =
    New XElement("Root", From el In ContactElement.Elements("Contact").Elements("Surname") Where el.Attribute("id") = ID Select el)
        Return ContactXml.Value
    End Function

    Public Function LoadEmail1(ByVal ID As String, ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        Dim ContactXml As XElement =
    New XElement("Root", From el In ContactElement.Elements("Contact").Elements("Email1") Where el.Attribute("id") = ID Select el)
        Return ContactXml.Value
    End Function
    Public Function LoadEmail2(ByVal ID As String, ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        Dim ContactXml As XElement =
    New XElement("Root", From el In ContactElement.Elements("Contact").Elements("Email2") Where el.Attribute("id") = ID Select el)
        Return ContactXml.Value
    End Function
    Public Function LoadEmail3(ByVal ID As String, ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        Dim ContactXml As XElement =
    New XElement("Root", From el In ContactElement.Elements("Contact").Elements("Email3") Where el.Attribute("id") = ID Select el)
        Return ContactXml.Value
    End Function

    Public Function LoadTel1(ByVal ID As String, ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        Dim ContactXml As XElement =
    New XElement("Root", From el In ContactElement.Elements("Contact").Elements("Tel1") Where el.Attribute("id") = ID Select el)
        Return ContactXml.Value
    End Function
    Public Function LoadTel2(ByVal ID As String, ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        Dim ContactXml As XElement =
    New XElement("Root", From el In ContactElement.Elements("Contact").Elements("Tel2") Where el.Attribute("id") = ID Select el)
        Return ContactXml.Value
    End Function

    Public Function LoadPrevID(ByVal ID As String, ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        Dim ContactXml As XElement =
    New XElement("Root", From el In ContactElement.Elements("Contact").Elements("PrevID") Where el.Attribute("id") = ID Select el)
        Return ContactXml.Value
    End Function

    Public Function LoadCount(ByVal Address As String) As String
        Dim ContactElement As XElement = XElement.Load(Address)
        ' Selects every Count under every Counter, so Value joins them if the file holds more than
        ' one. It returns "" if there is none.
        Dim CountXml As XElement =
            New XElement("Root", From el In ContactElement.Elements("Counter").Elements("Count") Select el)
        Return CountXml.Value
    End Function
    ''' <summary>
    ''' Copies records InitialID through FinalID inclusive into rtb, loading each from Address.
    ''' Transcribe(1, 3) writes 1, 2 and 3, and a FinalID below InitialID copies nothing. A failure
    ''' while loading ends the copy with the records written so far left in rtb.
    ''' </summary>
    Public Sub Transcribe(ByVal InitialID As Integer, ByVal FinalID As Integer, ByVal Address As String)
        ' ID starts one below InitialID because the loop increments before loading. It ends at
        ' FinalID, or stays at InitialID - 1 when the range is empty.
        ID = InitialID - 1
        Trans = FinalID
        Me.Address = Address
        Try
            Do Until ID >= Trans
                ID += 1
                ' An id beyond the last record does not throw, because the Load functions return
                ' "" for it. Such ids are written as Contacts with blank fields.
                LoadData(ID, Me.Address)
                WriteData(ID)
            Loop
        Catch ex As Exception
            MsgBox("Choose a proper range.")
        End Try
    End Sub

    ''''''''''''''''''''''''''''''''''''''SAVE TABLE'''''''''''''''''''''''''''''''''''''''''''

    Public Function MakeTableXml(ByVal Address As String) As String
        ' The local rtb shadows the field, so the shared buffer is untouched, but the ID and
        ' record fields are still overwritten by LoadData.
        Me.Address = Address
        Dim rtb As New RichTextBox
        Try
            ID = 0
            Dim Count As Integer = LoadCount(Me.Address)
            rtb.Text += "<Contacts>" & vbCr & _
                                "<Type>" & Types.Contacts & "</Type>" & vbCr
            ' Ends when ID reaches Count exactly. A Count of 0 writes no Contact elements.
            Do Until ID = Count
                ID += 1
                LoadData(ID, Me.Address)
                ' The id moves from the children onto Contact itself, so this table shape differs
                ' from the source file's, and the Load functions, which match ids on the children,
                ' find nothing in it.
                Dim ContactXml As XElement = <Contact id=<%= ID %>>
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
                rtb.Text += ContactXml.ToString & vbCr
            Loop
            ' ID equals Count after the loop, so the counter repeats the source total.
            Dim CountXml As XElement =
                <Counter>
                    <Count><%= ID %></Count>
                </Counter>
            rtb.Text += CountXml.ToString & vbCr & _
                                "</Contacts>"
        Catch ex As Exception
            ' After a failure the partial text is still returned, without the counter or the
            ' closing tag.
            MsgBox("Processing Failed!")
        End Try
        Return rtb.Text
    End Function

    Public Sub MakeAndSaveTableXml(ByVal SourceAdd As String, ByVal DestAdd As String)
        Dim Writer As New TableXml
        ' Sets the shared Address to the source. The writer object receives only the destination
        ' path and the finished text.
        Address = SourceAdd
        Writer.Address = DestAdd
        Writer.rtb.Text = MakeTableXml(Address)
        Writer.Save()
    End Sub

    ''''''''''''''''''''''''''''''''''''' SAVE HTML '''''''''''''''''''''''''''''''''''''''''''

    Public Function MakeHtml(ByVal Address As String) As String

        Me.Address = Address
        Dim rtb As New RichTextBox
        Try

            ID = 0
            Dim Count As Integer = LoadCount(Me.Address)
            rtb.Text += "<html>" & vbCr
            ' The page title is the file name up to its first dot. For example,
            ' "C:\Data\book.v2.xml" splits to "book.v2.xml" and then to "book".
            Dim array() As String = Address.Split("\")
            Dim fileArr(), file As String
            file = array(array.Length - 1)
            fileArr = file.Split(".")
            Dim title As String = fileArr(0)
            ' The CSS is plain text inside the style element, so it passes through ToString
            ' unchanged.
            Dim HtmlHeadXml As XElement =
                <head>
                <title><%= title %></title>
                <style type="text/css">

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
	color:black;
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
	color:Navy;
}
                </style>
                </head>
            Dim HtmlHeadText As String = HtmlHeadXml.ToString

            Dim HtmlStartBodyXml As XElement =
                <div align="center">
                    <u>Contact Address Book</u>
                </div>
            Dim HtmlStartBodyText As String = HtmlStartBodyXml.ToString

            rtb.Text += HtmlHeadText & vbCr & _
                        "<body>" & _
                         HtmlStartBodyText & vbCr
            Do Until ID = Count
                ID += 1
                LoadData(ID, Me.Address)
                ' In Visual Basic the local title shadows the Title field without regard to case,
                ' so Me.Title is needed to get the record's title and not the file name. An empty
                ' email produces href "mailto:" with empty link text.
                Dim ContactXml As XElement =
                    <p>
                               <b>ID: </b>
                               <%= ID %><br/>
                               <b>Previous ID: </b>
                               <%= PrevID %><br/>
                               <b>Title: </b>
                               <%= Me.Title %><br/>
                               <b>Name: </b>
                               <%= Name %><br/>
                               <b>Surname: </b>
                               <%= Surname %><br/>
                               <b>Email1: </b>
                               <a href=<%= "mailto:" & Email1 %>><%= Email1 %></a><br/>
                               <b>Email2: </b>
                               <a href=<%= "mailto:" & Email2 %>><%= Email2 %></a><br/>
                               <b>Email3: </b>
                               <a href=<%= "mailto:" & Email3 %>><%= Email3 %></a><br/>
                               <b>Tel1: </b>
                               <%= Tel1 %><br/>
                               <b>Tel2: </b>
                               <%= Tel2 %><br/>
                           </p>
                rtb.Text += ContactXml.ToString & vbCr
            Loop
            rtb.Text += vbCr & "</body>" & vbCr & "</html>"
        Catch ex As Exception
            MsgBox("Processing Failed!")
        End Try
        Return rtb.Text
    End Function


    '''''''''''''''''''''''''''''''''''''''''''''''SAVE TEXT PLAIN AND RICH'''''''''''''''''''''''''''''''''''''''

    Public Function MakeText(ByVal Address As String) As String

        ' One block of labelled lines per record, ending in a blank line, with no header or
        ' counter. Like the other exports, it uses a local rtb.
        Me.Address = Address
        Dim rtb As New RichTextBox
        Try

            ID = 0
            Dim Count As Integer = LoadCount(Me.Address)
            Do Until ID = Count
                ID += 1
                LoadData(ID, Me.Address)
                rtb.Text += "ID: " & ID & vbCr & _
                                    "Previous ID: " & PrevID & vbCr & _
                                    "Title: " & Title & vbCr & _
                                    "Name: " & Name & vbCr & _
                                    "Surname: " & Surname & vbCr & _
                                    "Email1: " & Email1 & vbCr & _
                                    "Email2: " & Email2 & vbCr & _
                                    "Email3: " & Email3 & vbCr & _
                                    "Tel1: " & Tel1 & vbCr & _
                                    "Tel2: " & Tel2 & vbCr & vbCr
            Loop
        Catch ex As Exception
            MsgBox("Processing Failed!")
        End Try
        Return rtb.Text
    End Function

    ''''''''''''''''''''''''''''''''''''''''''HTML TXT AND RTF WRITE

    Public Sub MakeAndSaveHtml(ByVal SourceAdd As String, ByVal DestAdd As String)
        ' Same pattern as MakeAndSaveTableXml, but the text comes from MakeHtml and goes to an
        ' Html writer.
        Dim Writer As New Html
        Address = SourceAdd
        Writer.Address = DestAdd
        Writer.rtb.Text = MakeHtml(Address)
        Writer.Save()
    End Sub

    ''' <summary>
    ''' MakeAndSaveTxt and MakeAndSaveRtf build identical text from MakeText and differ only in the
    ''' format string passed to Save.
    ''' </summary>
    Public Sub MakeAndSaveTxt(ByVal SourceAdd As String, ByVal DestAdd As String)
        Dim Writer As New Text
        Address = SourceAdd
        Writer.Address = DestAdd
        Writer.rtb.Text = MakeText(Address)
        Writer.Save("txt")
    End Sub
    Public Sub MakeAndSaveRtf(ByVal SourceAdd As String, ByVal DestAdd As String)
        Dim Writer As New Text
        Address = SourceAdd
        Writer.Address = DestAdd
        Writer.rtb.Text = MakeText(Address)
        Writer.Save("rtf")
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''SAVE FILE '''''''''''''''''''''''''''''''

    Public Sub Save()
        Try
            ' The folder is created only for a new file. Its path is everything up to and
            ' including the last backslash, e.g. "C:\XMLO\book.xml" gives "C:\XMLO\". With no
            ' backslash, only the first character is used.
            If My.Computer.FileSystem.FileExists(Address) = False Then
                Dim i, lstslash As Integer
                lstslash = 0
                Dim path, chr As String
                For i = 0 To Address.Length - 1
                    chr = Address(i)
                    If chr = "\" Then
                        lstslash = i
                    End If
                Next
                path = ""
                For i = 0 To lstslash
                    path += Address(i)
                Next
                If My.Computer.FileSystem.DirectoryExists(path) = True Then
                Else
                    My.Computer.FileSystem.CreateDirectory(path)
                End If
            End If
            ' False overwrites any existing file instead of appending to it.
            My.Computer.FileSystem.WriteAllText(Address, rtb.Text, False)
        Catch ex As Exception
            MsgBox("File Saving has Failed")
        End Try
        Try
            ' This second step runs even if the first write failed. It rewrites the file as
            ' XElement.ToString, which reformats the indentation. If the text is not well-formed,
            ' the raw text written above stays on disk.
            Dim Elm As XElement = XElement.Load(Address)
            My.Computer.FileSystem.WriteAllText(Address, Elm.ToString, False)
        Catch ex As Exception
            MsgBox("The document is not well-formed xml")
        End Try
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''ADD, SAVE AND DELETE RECORD  ''''''''''''''''''''''''''

    Public Sub AddRecord(ByVal Address As String)
        ' Rebuilds the file at Address with one extra blank record at id FileCount + 1.
        Me.Address = Address
        Dim FileCount As String = LoadCount(Me.Address)
        ID = 0
        ' Loading id 0 sets Count and leaves the fields blank, since the Load functions return ""
        ' when no element carries that id.
        LoadData(ID, Me.Address)
        ' Clearing rtb keeps text left over from earlier calls out of the rebuilt file.
        rtb.Clear()
        rtb.Text += "<Contacts>" & vbCr & _
                            "<Type>" & Types.Contacts & "</Type>" & vbCr
        ' FileCount is a string and is converted to Integer here.
        Trans = FileCount
        ' Copies records 1 to FileCount and leaves ID equal to FileCount.
        Transcribe(ID + 1, Trans, Me.Address)
        ' Id FileCount + 1 has no record yet, so LoadData leaves the fields blank and WriteData
        ' appends an empty Contact. For example, a 3-record file gains a blank record 4 and a
        ' Count of 4.
        ID += 1
        LoadData(ID, Me.Address)
        WriteData(ID)
        Dim CountXml As XElement =
            <Counter>
                <Count><%= ID %></Count>
            </Counter>
        rtb.Text += CountXml.ToString & vbCr & _
                            "</Contacts>"
        ' Every read of Address happens before this point, so overwriting the same file is done
        ' only after all records have been copied into rtb.
        Save()
        ' Reloads the new record from the saved file so that the fields and Count describe it.
        LoadData(ID, Me.Address)
    End Sub

    ''' <summary>
    ''' Replaces record ID in place with the current fields. The caller must set ID and the fields
    ''' before calling.
    ''' </summary>
    Public Sub SaveRecord(ByVal Address As String)
        Me.Address = Address
        Dim FileCount As String = LoadCount(Me.Address)
        rtb.Clear()
        WriteData(ID)
        Dim tmpID As Integer = ID
        Dim temp As New Text
        temp.Address = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO\temp.txt"
        temp.rtb.Text = rtb.Text
        ' The edited record is parked in MyDocuments\XMLO\temp.txt because the Transcribe calls
        ' below overwrite both the fields and rtb.
        temp.Save("txt")
        rtb.Clear()

        ID = 0
        LoadData(ID, Me.Address)
        rtb.Text += "<Contacts>" & vbCr & _
                            "<Type>" & Types.Contacts & "</Type>" & vbCr
        ' For example, editing record 3 of 5 copies records 1 and 2 here, appends the saved record
        ' 3, copies 4 and 5, and keeps Count at 5.
        Trans = tmpID - 1
        Transcribe(ID + 1, Trans, Me.Address)
        Dim Res As String = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\XMLO\temp.txt")
        rtb.Text += vbCr & Res
        ID = tmpID
        Trans = FileCount
        ' When the last record is the one edited, this range is empty and nothing more is copied.
        Transcribe(ID + 1, Trans, Me.Address)
        Dim CountXml As XElement =
            <Counter>
                <Count><%= FileCount %></Count>
            </Counter>
        rtb.Text += CountXml.ToString & vbCr & _
                            "</Contacts>"
        Save()
        ID = tmpID
        ' Restores ID, which Transcribe moved, and reloads the edited record from the rewritten
        ' file.
        LoadData(ID, Me.Address)

    End Sub

End Class
