Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Each test drives the program's windows inside one Ui.Run call, then checks control texts and the
''' Ui.Messages list. Tests that assert Messages is empty also fail when any unexpected message is
''' recorded.
''' </summary>
Public Class ScreenTests
    <Fact>
    Public Sub AboutShowsTheProgramInfoAndOkCloses()
        Ui.Run(Sub()
                   Ui.Options()
                   Ui.Forms.Form1.Show()
                   Ui.Click(Ui.Forms.Form1.AboutToolStripMenuItem)
                   Dim a = Ui.Forms.AboutBox1
                   ' The expected texts come from the program's own application info, not from
                   ' literals, so a new title or version in the project settings keeps this test
                   ' passing.
                   Dim Info = ObreRex.My.MyProject.Application.Info
                   Assert.Equal("About " & Info.Title, a.Text)
                   Assert.Equal("Version " & Info.Version.ToString, a.LabelVersion.Text)
                   Assert.Equal("Copyright © Welvera's XML Office", a.LabelCopyright.Text)
                   Ui.Click(a.OKButton)
                   ' OK must dispose the dialog, not merely hide it. A hidden About box would
                   ' leave IsDisposed False.
                   Assert.True(a.IsDisposed)
               End Sub)
    End Sub

    ''' <summary>Answers one SMTP conversation on 127.0.0.1:25 and keeps the lines it receives.</summary>
    Private Sub Serve(ByVal listener As TcpListener, ByVal lines As List(Of String))
        ' AcceptTcpClient blocks this background thread until the program connects. The Using
        ' block closes the reader, writer and client when the conversation ends, which lets the
        ' test's Join return.
        Using client = listener.AcceptTcpClient(), reader As New StreamReader(client.GetStream), writer As New StreamWriter(client.GetStream)
            ' The five second receive timeout limits how long a single ReadLine can wait on a
            ' client that stops sending.
            client.ReceiveTimeout = 5000
            ' AutoFlush sends each reply at once. Otherwise the greeting would stay in the
            ' writer's buffer while the client waits for it.
            writer.AutoFlush = True
            ' SMTP lines end in CR LF whatever the platform's default newline is.
            writer.NewLine = vbCrLf
            ' In SMTP the server speaks first, and the client waits for this 220 greeting before
            ' its first command.
            writer.WriteLine("220 localhost")
            ' InData is True from DATA until the lone dot line. Lines in that span are message
            ' content and get no reply.
            Dim InData As Boolean = False
            Do
                Dim line = reader.ReadLine()
                ' Nothing means the client closed the connection, which ends the conversation
                ' without a QUIT.
                If line Is Nothing Then Exit Do
                ' Every received line is kept in arrival order, commands and message content
                ' alike, so the asserts can search one list.
                lines.Add(line)
                If InData Then
                    ' Only the terminating dot closes the data span and gets the 250 that accepts
                    ' the message.
                    If line = "." Then InData = False : writer.WriteLine("250 OK")
                ElseIf line.StartsWith("DATA") Then
                    ' 354 tells the client to start sending the message content.
                    InData = True : writer.WriteLine("354 Go on")
                ElseIf line.StartsWith("QUIT") Then
                    ' 221 answers QUIT, and leaving the loop closes the connection.
                    writer.WriteLine("221 Bye") : Exit Do
                Else
                    ' Every other command, such as MAIL FROM or RCPT TO, is accepted with 250 and
                    ' never checked.
                    writer.WriteLine("250 OK")
                End If
            Loop
        End Using
    End Sub

    <Fact>
    Public Sub EmailIsSentThroughTheOptionsSmtpHost()
        ' The listener takes the standard SMTP port 25 on loopback, so the test needs that port
        ' free and allowed to this process.
        Dim listener As New TcpListener(IPAddress.Loopback, 25)
        listener.Start()
        Dim lines As New List(Of String)
        ' IsBackground keeps a thread still blocked in AcceptTcpClient from holding the test
        ' process open.
        Dim server As New Thread(Sub() Serve(listener, lines)) With {.IsBackground = True}
        server.Start()
        Try
            Ui.Run(Sub()
                       ' The Smtp argument names the loopback host that the asserts below expect
                       ' the mail to reach through the listener.
                       Ui.Options(Smtp:="127.0.0.1")
                       Ui.Forms.Form1.Show()
                       Ui.Click(Ui.Forms.Form1.EmailToolStripMenuItem)
                       Dim f = Ui.Forms.Form8
                       ' The asserts show each field's role: TextBox1 becomes RCPT TO, TextBox2
                       ' the Subject header, and RichTextBox1 the body.
                       f.TextBox1.Text = "you@localhost"
                       f.TextBox2.Text = "Greetings"
                       f.RichTextBox1.Text = "Hello there"
                       Ui.Click(f.Button1)
                   End Sub)
            ' Join waits up to five seconds so the lines list is complete before it is read. Its
            ' result is not checked, so a timeout shows up as failing Contains asserts.
            server.Join(5000)
        Finally
            ' Stop runs even if the form code throws, which frees port 25 for the next test.
            listener.Stop()
        End Try
        ' Exactly one message is allowed, the success notice.
        Assert.Equal({"Email Sent!"}, Ui.Messages)
        ' The sender address and the Me display name are never typed into Form8 here, yet the
        ' envelope and the From header must carry them.
        Assert.Contains("MAIL FROM:<me@localhost>", lines)
        Assert.Contains("RCPT TO:<you@localhost>", lines)
        ' The From line only has to contain the name and the bracketed address, not in any exact
        ' layout.
        Assert.Contains(lines, Function(l) l.StartsWith("From:") AndAlso l.Contains("Me") AndAlso l.Contains("<me@localhost>"))
        Assert.Contains("Subject: Greetings", lines)
        ' The body arrives as its own line inside the DATA span.
        Assert.Contains("Hello there", lines)
    End Sub

    <Fact>
    Public Sub EmailToAnEmptyOrWrongAddressSaysItFailed()
        Ui.Run(Sub()
                   Ui.Options(Smtp:="127.0.0.1")
                   Ui.Forms.Form1.Show()
                   Ui.Click(Ui.Forms.Form1.EmailToolStripMenuItem)
                   Dim f = Ui.Forms.Form8
                   ' The first send has the recipient box left empty.
                   Ui.Click(f.Button1)
                   ' The second send uses a string that is not an address.
                   f.TextBox1.Text = "not an address"
                   Ui.Click(f.Button1)
               End Sub)
        ' Each failed send must give exactly one message, so the two attempts give two. No server
        ' is started in this test.
        Assert.Equal(2, Ui.Messages.Count)
        ' StartsWith lets each message carry any text after the fixed prefix.
        Assert.All(Ui.Messages, Sub(m) Assert.StartsWith("Sending of Email Failed!", m))
    End Sub

    ''' <summary>
    ''' Writes a two-record contacts file and opens the query window with Name as the file to read.
    ''' Callers pass "people" for the file written here, or another name for the case where no file
    ''' loads.
    ''' </summary>
    Private Sub OpenContacts(ByVal Name As String)
        Directory.CreateDirectory(Ui.Docs & "/Contacts")
        ' Each field's id attribute equals its record number. PrevID holds the previous record's
        ' number, 0 for the first, and Counter's 2 matches the two Contact records.
        File.WriteAllText(Ui.Docs & "/Contacts/people.xml",
            <Contacts><Type>Email Contacts</Type>
                <Contact><PrevID id="1">0</PrevID><Title id="1">Ms</Title><Name id="1">Ann</Name><Surname id="1">Lee</Surname><Email1 id="1">ann@x</Email1><Email2 id="1"/><Email3 id="1"/><Tel1 id="1">111</Tel1><Tel2 id="1"/></Contact>
                <Contact><PrevID id="2">1</PrevID><Title id="2">Mr</Title><Name id="2">Bob</Name><Surname id="2">Ray</Surname><Email1 id="2">bob@x</Email1><Email2 id="2">b2@x</Email2><Email3 id="2">b3@x</Email3><Tel1 id="2">222</Tel1><Tel2 id="2">333</Tel2></Contact>
                <Counter><Count>2</Count></Counter></Contacts>.ToString)
        Ui.Options()
        Ui.Forms.Form1.Show()
        ' TextBox7 holds the folder with a trailing slash, and TextBox3 holds the file name
        ' without ".xml", which is how "people" reaches people.xml.
        Ui.Forms.Form1.TextBox7.Text = Ui.Docs & "/Contacts/"
        Ui.Forms.Form1.TextBox3.Text = Name
        Ui.Forms.Form2.Show()
    End Sub

    <Fact>
    Public Sub QueryWindowShowsTheContactOfTheQueryId()
        Ui.Run(Sub()
                   OpenContacts("people")
                   Dim f2 = Ui.Forms.Form2
                   ' TextBox11 takes the record id, and Button6 runs the query that fills Form12.
                   f2.TextBox11.Text = "1"
                   Ui.Click(f2.Button6)
                   Assert.Equal("Ann", Ui.Forms.Form12.TextBox2.Text)
                   ' A second query on the open window shows the new record.
                   f2.TextBox11.Text = "2"
                   ' Querying again while Form12 is open must replace its fields with record 2.
                   Ui.Click(f2.Button6)
                   Dim q = Ui.Forms.Form12
                   ' The fields are expected in this order: title, name, surname, three emails,
                   ' two phones, then PrevID, which is 1 for record 2.
                   Assert.Equal({"Mr", "Bob", "Ray", "bob@x", "b2@x", "b3@x", "222", "333", "1"},
                                {q.TextBox1.Text, q.TextBox2.Text, q.TextBox3.Text, q.TextBox4.Text, q.TextBox5.Text, q.TextBox6.Text, q.TextBox7.Text, q.TextBox8.Text, q.TextBox9.Text})
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub QueryWindowWithNoFileLoadedSaysSo()
        Ui.Run(Sub()
                   ' No missing.xml is written, so the query has no document to read.
                   OpenContacts("missing")
                   Ui.Click(Ui.Forms.Form2.Button6)
                   Assert.Equal({"No file has been loaded."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub TableViewShowsTheFileEachViewTableNames()
        Ui.Run(Sub()
                   Directory.CreateDirectory(Ui.Docs & "/TableView")
                   ' Table files end in ".t.xml", while Form13's TextBox3 takes only the part
                   ' before that suffix.
                   File.WriteAllText(Ui.Docs & "/TableView/pw.t.xml",
                       <Passwords><Type>Passwords</Type>
                           <Service id="1"><Site>mail</Site><Username>ann</Username><Password>p1</Password></Service>
                           <Service id="2"><Site>bank</Site><Username>bob</Username><Password>p2</Password></Service>
                           <Counter><Count>2</Count></Counter></Passwords>.ToString)
                   ' A second record shape with one result of id 7. It shows that the id column
                   ' reads the attribute rather than counting rows.
                   File.WriteAllText(Ui.Docs & "/TableView/found.t.xml",
                       <search><Type>Search</Type><result id="7"><FullName>/a/b.txt</FullName><Name>b.txt</Name></result></search>.ToString)
                   Ui.Options()
                   Dim f13 = Ui.Forms.Form13
                   f13.Show()
                   ' ComboBox1 picks the base folder and TextBox2 the subfolder, so "pw" resolves
                   ' to Docs/TableView/pw.t.xml.
                   f13.ComboBox1.SelectedItem = "My Documents"
                   f13.TextBox2.Text = "TableView"
                   f13.TextBox3.Text = "pw"
                   Ui.Click(f13.Button1)
                   Dim g = Ui.Forms.Form14.DataGridView1
                   ' The columns are the id attribute followed by a record's child element names.
                   ' Type and Counter do not become rows, which is why the count is 2.
                   Assert.Equal({"id", "Site", "Username", "Password"}, g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
                   Assert.Equal(2, g.Rows.Count)
                   Assert.Equal({"2", "bank", "bob", "p2"}, g.Rows(1).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
                   ' A second ViewTable refreshes the open table.
                   f13.TextBox3.Text = "found"
                   ' Calling ViewTable directly reuses the open Form14 grid g, whose columns must
                   ' be rebuilt for the new record shape.
                   f13.ViewTable()
                   Assert.Equal({"id", "FullName", "Name"}, g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
                   Assert.Equal({"7", "/a/b.txt", "b.txt"}, g.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)))
                   Assert.Empty(Ui.Messages)
                   ' A file that does not load leaves the table empty after Form13's message.
                   f13.TextBox3.Text = "missing"
                   f13.ViewTable()
                   Assert.Equal({"Loading of Document Failed!"}, Ui.Messages)
                   ' The grid left over from the search view must be emptied, not keep showing the
                   ' old row.
                   Assert.Equal(0, g.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub BrowserOpensAndGoNavigatesWithoutFailing()
        Ui.Run(Sub()
                   Ui.Options()
                   Ui.Forms.Form1.Show()
                   Ui.Click(Ui.Forms.Form1.BrowserToolStripMenuItem)
                   Dim b = Ui.Forms.Form15
                   b.ToolStripTextBox1.Text = Ui.Docs & "/page.html"
                   ' Mono's WebBrowser has no rendering engine here, so this only shows that Go runs.
                   Ui.Click(b.ToolStripButton1)
                   ' The test passes when Go raises no exception and the window is still visible.
                   Assert.True(b.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChooseDesignWritesAPageInTheChosenDesign()
        Ui.Run(Sub()
                   Ui.Options()
                   Dim f10 = Ui.Forms.Form10
                   f10.Show()
                   f10.TextBox3.Text = "page"
                   ' The menu opens Dialog1, and the index chosen in its ComboBox1 decides the
                   ' design applied on OK.
                   Ui.Click(f10.ChooseDesignToolStripMenuItem)
                   ' Index 3 is a design with its own stylesheet and a footer, as the asserts on
                   ' IconCSS and ICONFooter show.
                   Ui.Forms.Dialog1.ComboBox1.SelectedIndex = 3
                   Ui.Click(Ui.Forms.Dialog1.OK_Button)
                   ' RichTextBox2 must hold well-formed XML for Parse to succeed. Its title is the
                   ' name from TextBox3.
                   Dim Page = XElement.Parse(f10.RichTextBox2.Text)
                   Assert.Equal("page", Page.<head>.<title>.Value)
                   Assert.Equal(f10.IconCSS.Value, Page.<head>.<style>.Value)
                   ' Footer is set to the design's footer text, and the body must contain it.
                   Assert.Equal(f10.ICONFooter, f10.Footer)
                   Assert.Contains("www.zelo.example", Page.<body>.Value)
                   ' Another design drops the footer.
                   Ui.Click(f10.ChooseDesignToolStripMenuItem)
                   ' Index 1 uses the DefCSS07 style and sets no footer, so the body holds only
                   ' whitespace.
                   Ui.Forms.Dialog1.ComboBox1.SelectedIndex = 1
                   Ui.Click(Ui.Forms.Dialog1.OK_Button)
                   Page = XElement.Parse(f10.RichTextBox2.Text)
                   Assert.Equal(f10.DefCSS07.Value, Page.<head>.<style>.Value)
                   Assert.Equal("", f10.Footer)
                   Assert.Equal("", Page.<body>.Value.Trim)
                   ' Cancel changes nothing.
                   f10.RichTextBox2.Text = "kept"
                   Ui.Click(f10.ChooseDesignToolStripMenuItem)
                   Ui.Forms.Dialog1.ComboBox1.SelectedIndex = 3
                   ' Cancel must keep both the page text and the Footer left by the previous
                   ' design.
                   Ui.Click(Ui.Forms.Dialog1.Cancel_Button)
                   Assert.Equal("kept", f10.RichTextBox2.Text)
                   Assert.Equal("", f10.Footer)
               End Sub)
    End Sub
End Class
