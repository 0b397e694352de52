''' <summary>
''' Exercises MyDLL's helpers on their own, without the application's forms. RecordNav moves the
''' number in an ID box, and Document.FormatDoc re-indents an XML file into a RichTextBox. SaveOpen
''' saves and opens files in the place chosen in a ComboBox. Search writes the files it finds into
''' an XML results file, and Utils writes, appends and reads text. Tests that use controls run
''' inside Ui.Run and check Ui.Messages for the dialogs the helpers show; the Utils test touches
''' only files.
''' </summary>
Public Class MyDllTests

    <Fact>
    Public Sub RecordNavMovesTheIdBox()
        Ui.Run(Sub()
                   Dim nav As New MyDLL.RecordNav
                   Dim box As New TextBox With {.Text = "7"}
                   ' GoToFirst sets 1 whatever the box held, and PrevRec at 1 leaves it there.
                   nav.GoToFirst(box)
                   Assert.Equal("1", box.Text)
                   nav.PrevRec(box)
                   Assert.Equal("1", box.Text)
                   ' NextRec needs no file: two steps from 1 give 3.
                   nav.NextRec(box)
                   nav.NextRec(box)
                   Assert.Equal("3", box.Text)
                   nav.PrevRec(box)
                   Assert.Equal("2", box.Text)
                   Dim file As String = Path.Combine(Ui.Scratch("nav"), "c.xml")
                   IO.File.WriteAllText(file, "<Contacts><Contact/><Counter><Count>5</Count></Counter></Contacts>")
                   ' The last record comes from Counter/Count, not from the elements: one Contact
                   ' with a count of 5 gives 5.
                   nav.GoToLast(box, file)
                   Assert.Equal("5", box.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FormatDocIndentsXmlAndKeepsTheBoxOnBadFiles()
        Ui.Run(Sub()
                   Dim dir As String = Ui.Scratch("format")
                   Dim box As New RichTextBox
                   Dim doc As New MyDLL.Document
                   IO.File.WriteAllText(Path.Combine(dir, "good.xml"), "<a><b>x</b></a>")
                   doc.FormatDoc(Path.Combine(dir, "good.xml"), box)
                   ' The output is indented by two spaces; CR is dropped so that either line-end
                   ' style passes.
                   Assert.Equal("<a>" & vbLf & "  <b>x</b>" & vbLf & "</a>", box.Text.Replace(vbCr, ""))
                   Assert.Empty(Ui.Messages)
                   IO.File.WriteAllText(Path.Combine(dir, "bad.xml"), "plain words")
                   box.Text = "kept"
                   doc.FormatDoc(Path.Combine(dir, "bad.xml"), box)
                   ' On a file that is not XML, the box keeps its text and a message is shown
                   ' instead.
                   Assert.Equal("kept", box.Text)
                   Assert.Equal({"Document Formatting Failed!"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveOpenWritesAndReadsBackEachKind()
        Ui.Run(Sub()
                   If Directory.Exists(Ui.Docs & "/LibSaveOpen") Then Directory.Delete(Ui.Docs & "/LibSaveOpen", True)
                   Dim so As New MyDLL.SaveOpen
                   Dim combo As New ComboBox
                   combo.Items.AddRange({"Drive", "Desktop", "My Documents"})
                   combo.SelectedItem = "My Documents"
                   Dim address As New TextBox
                   Dim source As New RichTextBox With {.Text = "<x>1</x>"}
                   ' The first save makes the folder; the next two find it there.
                   so.SaveXml(combo, "Drive", address, "D", "LibSaveOpen", "Desktop", "My Documents", "doc", source)
                   source.Text = "<FlowDocument/>"
                   so.SaveXaml(combo, "Drive", address, "D", "LibSaveOpen", "Desktop", "My Documents", "doc", source)
                   source.Text = "<html/>"
                   so.SaveHtml(combo, "Drive", address, "D", "LibSaveOpen", "Desktop", "My Documents", "doc", source)
                   ' Only the XML file is checked here; the opens below prove that the other two
                   ' were written, and since My Documents is selected the file lands in
                   ' LibSaveOpen under Ui.Docs.
                   Assert.True(IO.File.Exists(Ui.Docs & "/LibSaveOpen/doc.xml"))
                   Dim box As New RichTextBox
                   so.OpenXml(combo, "Drive", address, "D", "LibSaveOpen", "Desktop", "My Documents", "doc", box)
                   Assert.Equal("<x>1</x>", box.Text)
                   so.OpenXaml(combo, "Drive", address, "D", "LibSaveOpen", "Desktop", "My Documents", "doc", box)
                   Assert.Equal("<FlowDocument/>", box.Text)
                   so.OpenHtml(combo, "Drive", address, "D", "LibSaveOpen", "Desktop", "My Documents", "doc", box)
                   Assert.Equal("<html/>", box.Text)
                   Assert.Empty(Ui.Messages)
                   so.OpenXml(combo, "Drive", address, "D", "LibSaveOpen", "Desktop", "My Documents", "none", box)
                   ' Opening a missing file empties the box and reports it.
                   Assert.Equal("", box.Text)
                   Assert.Equal({"The file requested does not exist"}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchListsMatchingFilesInTheResultsFile()
        Ui.Run(Sub()
                   Dim root As String = Ui.Scratch("search")
                   Directory.CreateDirectory(Path.Combine(root, "sub"))
                   For Each f In {"a.xml", "sub/b.txt", "sub/c.rtf", "d.dat"}
                       IO.File.WriteAllText(Path.Combine(root, f), "x")
                   Next
                   Dim results As String = Path.Combine(Ui.Scratch("search-out"), "r.xml")
                   Dim s As New MyDLL.Search
                   ' The search descends into subfolders and skips .dat. Results are numbered 1 to
                   ' 3 in the order found, and the names are sorted before comparing because that
                   ' order is not fixed.
                   s.SearchWithExt(root, results, ".xml", ".txt", ".rtf")
                   Dim found = XElement.Load(results).Elements("result")
                   Assert.Equal({"1", "2", "3"}, found.Select(Function(r) r.@id).ToArray)
                   Assert.Equal({"a.xml", "b.txt", "c.rtf"}, found.Select(Function(r) r.<Name>.Value).OrderBy(Function(n) n).ToArray)
                   ' SearchAnyExt rewrites the same results file, giving four entries rather than
                   ' seven, each with its Extension and FullName.
                   s.SearchAnyExt(root, results)
                   found = XElement.Load(results).Elements("result")
                   Assert.Equal(4, found.Count)
                   Assert.Contains(found, Function(r) r.<Extension>.Value = ".dat" AndAlso r.<FullName>.Value = Path.Combine(root, "d.dat"))
               End Sub)
    End Sub

    <Fact>
    Public Sub UtilsWritesAppendsAndReads()
        Dim file As String = Path.Combine(Ui.Scratch("utils"), "u.txt")
        Dim u As New MyDLL.Utils
        u.WriteAllText(file, "one", False)
        ' True appends to the file; False replaces its content.
        u.WriteAllText(file, "two", True)
        Assert.Equal("onetwo", u.ReadAllText(file))
        u.WriteAllText(file, "three", False)
        Assert.Equal("three", u.ReadAllText(file))
    End Sub
End Class
