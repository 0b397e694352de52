''' <summary>
''' Form10's Load Document button: it reads the file open in Form1 and writes a plain-text report
''' of it into the text editor, by the file's Type. In the expected texts "|" stands for a line end.
''' </summary>
Public Class LoadDocumentTests

    ''' <summary>Writes the file, opens it in Form1 and clicks Load Document over some old text.</summary>
    Private Shared Function LoadDocument(ByVal xml As String) As String
        ' The folder ends with a slash because Form1 holds the folder in TextBox7 and the bare
        ' name, without ".xml", in TextBox3, and the button works from the two together.
        Dim folder = Ui.Docs & "/LoadDoc/"
        Directory.CreateDirectory(folder)
        File.WriteAllText(folder & "file.xml", xml)
        Ui.Options()
        Ui.Forms.Form1.Show()
        Ui.Forms.Form1.TextBox7.Text = folder
        Ui.Forms.Form1.TextBox3.Text = "file"
        Dim f = Ui.Forms.Form10
        f.Show()
        ' Old text is placed first so that the StartsWith check proves the report replaces the
        ' editor's content instead of adding to it.
        f.RichTextBox1.Text = "old text"
        Ui.Click(f.Button1)
        ' CRLF is replaced before a lone CR or LF, so a Windows line end becomes one "|", not two,
        ' and the expected strings hold on any platform.
        Return f.RichTextBox1.Text.Replace(vbCrLf, "|").Replace(vbCr, "|").Replace(vbLf, "|")
    End Function

    ''' <summary>
    ''' Each row gives the file, the report's expected opening and a later fragment holding the
    ''' second record. Absent fields still print with empty values: the Email row has no Surname yet
    ''' shows "Surname: ", and record 2 shows "Title: " with no Title element. Appointments prints
    ''' the slots in order from Tim1, empty ones included. A Documents paragraph shows its Heading
    ''' only when ShowHead is Checked, so "Hidden" never appears between "First." and "Second.".
    ''' </summary>
    <Theory>
    <InlineData("<Contacts><Type>Email Contacts</Type>" &
        "<Contact><Title id='1'>Ms</Title><Name id='1'>Ann</Name><Email1 id='1'>ann@x</Email1></Contact>" &
        "<Contact><Name id='2'>Bob</Name></Contact><Counter><Count>2</Count></Counter></Contacts>",
        "ID: 1|Previous ID: |Title: Ms|Name: Ann|Surname: |Email1: ann@x|",
        "|Tel2: ||ID: 2|Previous ID: |Title: |Name: Bob|")>
    <InlineData("<Passwords><Type>Passwords</Type>" &
        "<Service><Site id='1'>mail</Site><Username id='1'>ann</Username><Password id='1'>pw1</Password></Service>" &
        "<Service><Site id='2'>bank</Site><Username id='2'>bob</Username><Password id='2'>pw2</Password></Service>" &
        "<Counter><Count>2</Count></Counter></Passwords>",
        "ID: 1|Service\Site: mail|Username: ann|Password: pw1||",
        "||ID: 2|Service\Site: bank|Username: bob|Password: pw2||")>
    <InlineData("<Petrol><Type>Petrol Reports</Type>" &
        "<Report><Dat id='1'>01/05</Dat><Kilometres id='1'>300</Kilometres><Litres id='1'>20</Litres><Cost id='1'>30</Cost></Report>" &
        "<Report><Dat id='2'>09/05</Dat><Kilometres id='2'>280</Kilometres><Litres id='2'>19</Litres><Cost id='2'>29</Cost></Report>" &
        "<Counter><Count>2</Count></Counter></Petrol>",
        "ID: 1|Dat: 01/05|Kilometres: 300|Litres: 20|Cost: 30||",
        "||ID: 2|Dat: 09/05|Kilometres: 280|Litres: 19|Cost: 29||")>
    <InlineData("<Account><Type>Accounting</Type><Owner>Ann Lee</Owner>" &
        "<Transaction><Dat id='1'>01/05</Dat><Type id='1'>Deposit</Type><Person id='1'>Ann</Person><Add id='1'>100</Add><Remove id='1'>0</Remove><Balance id='1'>100</Balance></Transaction>" &
        "<Transaction><Dat id='2'>02/05</Dat><Type id='2'>Withdrawal</Type><Person id='2'>Bob</Person><Add id='2'>0</Add><Remove id='2'>40</Remove><Balance id='2'>60</Balance></Transaction>" &
        "<Counter><Count>2</Count></Counter></Account>",
        "Owner: Ann Lee||ID: 1|Date of Transaction: 01/05|Type of Transaction: Deposit|By whom: Ann|Money Added: 100|Money Removed: 0|Balance: 100||",
        "||ID: 2|Date of Transaction: 02/05|Type of Transaction: Withdrawal|By whom: Bob|Money Added: 0|Money Removed: 40|Balance: 60||")>
    <InlineData("<Appointments><Type>Appointments</Type><Date><Month>May</Month><Year>2024</Year></Date>" &
        "<Day><Date id='1'>01/05/2024</Date><Entries><Tim1 id='1'>09:00</Tim1><App1 id='1'>Dentist</App1><Tim5 id='1'>17:00</Tim5><App5 id='1'>Gym</App5></Entries></Day>" &
        "<Day><Date id='2'>02/05/2024</Date><Entries><Tim2 id='2'>10:00</Tim2><App2 id='2'>Bank</App2></Entries></Day>" &
        "<Counter><Count>2</Count></Counter></Appointments>",
        "Month: May|Year: 2024||ID: 1|Date: 01/05/2024|Tim1: 09:00|App1: Dentist|Tim2: |App2: |",
        "|Tim5: 17:00|App5: Gym||ID: 2|Date: 02/05/2024|Tim1: |App1: |Tim2: 10:00|App2: Bank|")>
    <InlineData("<Document><Type>Documents</Type><Title>Notes</Title><Author>Ann</Author>" &
        "<Paragraph><ShowHead id='1'>Checked</ShowHead><Heading id='1'>Intro</Heading><Content id='1'>First.</Content></Paragraph>" &
        "<Paragraph><ShowHead id='2'>Unchecked</ShowHead><Heading id='2'>Hidden</Heading><Content id='2'>Second.</Content></Paragraph>" &
        "<Counter><Count>2</Count></Counter></Document>",
        "Notes by Ann||Intro||First.||Second.",
        "||Second.||")>
    <InlineData("<Stock><Type>Stock Taking</Type>" &
        "<Transaction><Dat id='1'>01/05</Dat><Item id='1'>Bolts</Item><Add id='1'>50</Add><Remove id='1'>0</Remove><Balance id='1'>50</Balance></Transaction>" &
        "<Transaction><Dat id='2'>03/05</Dat><Item id='2'>Nuts</Item><Add id='2'>0</Add><Remove id='2'>5</Remove><Balance id='2'>45</Balance></Transaction>" &
        "<Counter><Count>2</Count></Counter></Stock>",
        "ID: 1|Dat: 01/05|Item: Bolts|Add: 50|Remove: 0|Balance: 50||",
        "||ID: 2|Dat: 03/05|Item: Nuts|Add: 0|Remove: 5|Balance: 45||")>
    Public Sub LoadDocumentReportsEveryRecordOfEachType(ByVal xml As String, ByVal start As String, ByVal secondRecord As String)
        Ui.Run(Sub()
                   Dim report = LoadDocument(xml)
                   Assert.StartsWith(start, report)
                   ' The second fragment is matched anywhere in the report, since it follows the
                   ' whole first record.
                   Assert.Contains(secondRecord, report)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnknownTypeAndFileWithoutCounterAreReported()
        Ui.Run(Sub()
                   ' A Type that the button has no report for gives the not-supported message.
                   LoadDocument("<Timetable><Type>School Timetable</Type><Counter><Count>0</Count></Counter></Timetable>")
                   Assert.Equal({"This file type is not yet supported by this function!!"}, Ui.Messages)
                   ' Messages are cleared between the calls so that each call's message is checked
                   ' on its own.
                   Ui.Messages.Clear()
                   ' A file with records but no Counter element gets the no-file message, so a
                   ' report needs the counter as well as a known Type.
                   LoadDocument("<Stock><Type>Stock Taking</Type><Transaction><Item id='1'>Bolts</Item></Transaction></Stock>")
                   Assert.Equal({"No file has been loaded."}, Ui.Messages)
               End Sub)
    End Sub
End Class
