''' <summary>
''' Exercises the LinqXmlData library directly, without the application's forms. Contacts builds XML
''' and XAML text in a RichTextBox, edits records in a file on disk, copies ranges of records, and
''' exports tables, HTML, text and RTF. EmailContacts builds the same kinds of elements as XElement
''' values. TwoRecordFile is the fixture shared by the file-based tests; it leaves record 1 filled
''' and record 2 blank, and the later checks on names, IDs and counts depend on that. Tests that use
''' controls run their bodies inside Ui.Run, and those that expect no dialog assert that Ui.Messages
''' stays empty.
''' </summary>
Public Class LibraryTests

    ''' <summary>A two-record file made by WriteSkeleton, AddRecord twice and SaveRecord on record 1.</summary>
    Private Shared Function TwoRecordFile(ByVal dir As String) As String
        Dim file As String = Path.Combine(dir, "book.xml")
        Dim c As New LinqXmlData.Contacts With {.Address = file}
        c.WriteSkeleton()
        ' Save puts the skeleton on disk at Address before AddRecord runs, because AddRecord is
        ' handed that same path.
        c.Save()
        c.AddRecord(file)
        c.AddRecord(file)
        ' Only record 1 gets values, because SaveRecord writes the properties into the record
        ' whose ID is set. Record 2 stays blank, as the empty Name after LoadData("2") shows.
        c.ID = 1
        c.Name = "Ann"
        c.Title = "Ms"
        c.Email1 = "ann@x.org"
        c.SaveRecord(file)
        Return file
    End Function

    <Fact>
    Public Sub BoxMembersWriteAFileThatLoadsBack()
        Ui.Run(Sub()
                   Dim c As New LinqXmlData.Contacts
                   Dim box As New RichTextBox
                   c.BeginFileXml(box)
                   c.WriteDataXml(1, "", "Ann", "Lee", "a@x", "", "", "Ms", "1", "", box)
                   c.WriteDataXml(2, "1", "Bob", "Ray", "b@x", "", "", "Mr", "2", "3", box)
                   ' EndFileXml takes the record count as a string, and LoadData later reports it
                   ' in the label.
                   c.EndFileXml(box, "2")
                   Dim file As String = Path.Combine(Ui.Scratch("box"), "c.xml")
                   IO.File.WriteAllText(file, box.Text)
                   ' LoadData fills nine boxes, so nine are made; Range(0, 9) yields the indexes 0
                   ' to 8.
                   Dim t = Enumerable.Range(0, 9).Select(Function(i) New TextBox).ToArray
                   Dim count As New Label
                   c.LoadData("2", file, t(0), t(1), t(2), t(3), t(4), t(5), t(6), t(7), t(8), count)
                   ' The boxes do not follow the argument order of WriteDataXml. For Bob, the
                   ' title "Mr" (the eighth argument) lands in t(0), and name, surname and email
                   ' land in t(1) to t(3). Arguments six, seven, nine and ten land in t(4) to
                   ' t(7), and the second argument "1" comes last, in t(8).
                   Assert.Equal({"Mr", "Bob", "Ray", "b@x", "", "", "2", "3", "1"}, t.Select(Function(b) b.Text).ToArray)
                   Assert.Equal("There are 2 record(s) in the XML file", count.Text)

                   Dim xaml As New RichTextBox
                   c.BeginFileXaml(xaml)
                   c.WriteDataXaml(1, "", "Ann", "Lee", "a@x", "", "", "Ms", "1", "", xaml)
                   c.WriteDataXaml(2, "1", "Bob", "Ray", "b@x", "", "", "Mr", "2", "3", xaml)
                   c.EndFileXaml(xaml)
                   Dim ns As XNamespace = "http://schemas.microsoft.com/winfx/2006/xaml/presentation"
                   ' Each record becomes a List in the WPF presentation namespace, so the lookup
                   ' must carry that namespace or it finds nothing.
                   Dim lists = XElement.Parse(xaml.Text).Elements(ns + "List")
                   Assert.Equal(2, lists.Count)
                   ' Index 1 is Bob's list. Its fourth Paragraph holds the name, written without a
                   ' space after the colon, unlike the text exports.
                   Assert.Equal("Name:Bob", lists(1).Descendants(ns + "Paragraph")(3).Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddAndSaveRecordsThenTranscribe()
        Ui.Run(Sub()
                   Dim file As String = TwoRecordFile(Ui.Scratch("records"))
                   Dim c As New LinqXmlData.Contacts
                   c.LoadData("1", file)
                   ' The two-argument LoadData fills the object's properties instead of boxes, and
                   ' Count is 2 for the two added records.
                   Assert.Equal({"Ann", "ann@x.org", "2"}, {c.Name, c.Email1, CStr(c.Count)})
                   c.LoadData("2", file)
                   Assert.Equal("", c.Name)
                   c.Transcribe(1, 2, file)
                   ' Transcribe writes sibling Contact elements with no common root, so the text
                   ' is wrapped before parsing. In this format the ids are carried on the Name
                   ' child.
                   Dim copied = XElement.Parse("<r>" & c.rtb.Text & "</r>").Elements("Contact")
                   Assert.Equal({"1", "2"}, copied.Select(Function(x) x.<Name>.@id).ToArray)
                   Assert.Equal("Ann", copied(0).<Name>.Value)
                   Assert.Empty(Ui.Messages)
                   ' An end below the start copies nothing.
                   c.rtb.Clear()
                   c.Transcribe(3, 1, file)
                   Assert.Equal("", c.rtb.Text)
                   ' A missing file is reported with the same message as a bad range.
                   c.Transcribe(1, 1, file & ".missing")
                   Assert.Equal({"Choose a proper range."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportsTableHtmlTextAndRtf()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Scratch("exports")
                   Dim file As String = TwoRecordFile(dir)
                   Dim c As New LinqXmlData.Contacts
                   c.MakeAndSaveTableXml(file, Path.Combine(dir, "t.xml"))
                   Dim table = XElement.Load(Path.Combine(dir, "t.xml"))
                   ' In the table form the id sits on the Contact element itself, and
                   ' Counter/Count carries the total.
                   Assert.Equal({"1", "2"}, table.Elements("Contact").Select(Function(x) x.@id).ToArray)
                   Assert.Equal("Ann", table.<Contact>(0).<Name>.Value)
                   Assert.Equal("2", table.<Counter>.<Count>.Value)
                   c.MakeAndSaveHtml(file, Path.Combine(dir, "h.html"))
                   Dim html = XElement.Load(Path.Combine(dir, "h.html"))
                   Assert.Equal(2, html.<body>.<p>.Count)
                   ' The first paragraph's first link is a mailto link built from Email1.
                   Assert.Equal("mailto:ann@x.org", html.<body>.<p>(0).<a>(0).@href)
                   Assert.Contains("Title: Ms", html.<body>.<p>(0).Value)
                   ' The page title ends with the file name, without its extension.
                   Assert.EndsWith("book", html.<head>.<title>.Value)
                   c.MakeAndSaveTxt(file, Path.Combine(dir, "x.txt"))
                   Dim txt As String = IO.File.ReadAllText(Path.Combine(dir, "x.txt"))
                   Assert.Contains("ID: 1", txt)
                   Assert.Contains("Name: Ann", txt)
                   Assert.Contains("ID: 2", txt)
                   c.MakeAndSaveRtf(file, Path.Combine(dir, "x.rtf"))
                   Dim rtf As New RichTextBox
                   ' The RTF is read back through a RichTextBox so that the check sees plain text
                   ' rather than RTF control words.
                   rtf.LoadFile(Path.Combine(dir, "x.rtf"), RichTextBoxStreamType.RichText)
                   Assert.Contains("Email1: ann@x.org", rtf.Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmailContactsFinishAndLoad()
        Dim e As New LinqXmlData.EmailContacts
        ' WriteXml returns one element per record. Their text is concatenated, and FinishXml wraps
        ' it with the count "2" into something that can be saved.
        Dim src As String = e.WriteXml(1, "Ann", "Lee", "a@x", "", "").ToString & e.WriteXml(2, "Bob", "Ray", "b@x", "", "").ToString
        Dim file As String = Path.Combine(Ui.Scratch("email"), "mail.xml")
        e.FinishXml(src, "2").Save(file)
        Assert.Equal("Bob", e.LoadName("2", file).Value)
        Assert.Equal("Ray", e.LoadSurname("2", file).Value)
        Assert.Equal("a@x", e.LoadEmail1("1", file).Value)
        Assert.Equal("", e.LoadEmail2("1", file).Value)
        ' ID 3 has no record, yet the lookup still returns an object whose Value is empty rather
        ' than Nothing.
        Assert.Equal("", e.LoadEmail3("3", file).Value)
        ' LoadCount returns the file's total whatever ID it is given: asked about record 1, it
        ' still gives 2.
        Assert.Equal("2", e.LoadCount("1", file).Value)

        ' The lists take the FlowDocument's namespace, so no empty xmlns is written for them.
        Dim xaml = e.FinishXaml(e.WriteXaml(1, "Ann", "Lee", "a@x", "", "").ToString & e.WriteXaml(2, "Bob", "Ray", "b@x", "", "").ToString)
        Dim ns As XNamespace = "http://schemas.microsoft.com/winfx/2006/xaml/presentation"
        Assert.Equal(2, xaml.Elements(ns + "List").Count)
        Assert.DoesNotContain("xmlns=""""", xaml.ToString)
    End Sub
End Class
