''' <summary>
''' Runs one shared routine against the timetable, favourites and petrol report forms, each started
''' from its own Form1 button and checked by its window title. The routine writes two records, saves
''' them through Form1, reopens the form from the Data Editor menu, and loads and browses the saved
''' records. It ends with two failing actions, whose messages are the only ones it expects.
''' </summary>
Public Class Form4To6Tests
    <Fact>
    Public Sub TimetableIsWrittenSavedLoadedAndBrowsed()
        ' Each record n puts n into every field, so records 1, 2 and 9 differ in all fields, and a
        ' loaded record can be told apart from the one typed over it.
        Ui.Run(Sub() WriteSaveLoad(Function(f1) f1.Button3, Function() Ui.Forms.Form4, "School Timetable Database",
                                   Function(n) {"Mon" & n, n & ":00", "Maths" & n, "Smith" & n}))
    End Sub

    <Fact>
    Public Sub FavouritesAreWrittenSavedLoadedAndBrowsed()
        Ui.Run(Sub() WriteSaveLoad(Function(f1) f1.Button4, Function() Ui.Forms.Form5, "Internet Favourites Database",
                                   Function(n) {"Site" & n, "http://site" & n & ".org", "Note " & n}))
    End Sub

    <Fact>
    Public Sub PetrolReportsAreWrittenSavedLoadedAndBrowsed()
        Ui.Run(Sub() WriteSaveLoad(Function(f1) f1.Button5, Function() Ui.Forms.Form6, "Petrol Reports Database",
                                   Function(n) {"0" & n & "/01/2020", n & "00", n & "0", n & "5.50"}))
    End Sub

    ''' <summary>
    ''' Opens the form from Form1, writes two records with Auto ID, saves through File > Save,
    ''' reopens it by its Type with File > Data Editor, loads record 2, goes to the first and last
    ''' records, then loads with no file.
    ''' </summary>
    Private Sub WriteSaveLoad(ByVal launcher As Func(Of ObreRex.Form1, Button), ByVal form As Func(Of Form),
                              ByVal title As String, ByVal record As Func(Of Integer, String()))
        Ui.Options()
        Dim f1 = Ui.Forms.Form1
        f1.Show()
        Ui.Launch(launcher(f1))
        Dim f As Form = form()
        ' The form's controls by name, late bound, so one routine serves the three forms.
        Dim C = Function(name As String) As Object
                    Return f.Controls.Find(name, True)(0)
                End Function
        ' The field boxes are TextBox1 up to the length of a record: four fields for timetables
        ' and petrol reports, three for favourites.
        Dim fields = Enumerable.Range(1, record(1).Length).Select(Function(i) C("TextBox" & i)).ToArray
        Dim Fill = Sub(values As String())
                       For i = 0 To values.Length - 1 : fields(i).Text = values(i) : Next
                   End Sub
        Dim Shown = Function() fields.Select(Function(t) CStr(t.Text)).ToArray

        Assert.True(f.Visible)
        Assert.True(C("CheckBox1").Checked AndAlso C("CheckBox2").Checked)
        C("CheckBox3").Checked = True
        C("Button1").PerformClick()
        Fill(record(1)) : C("Button2").PerformClick()
        Fill(record(2)) : C("Button2").PerformClick()
        C("Button3").PerformClick()
        Assert.Equal("2", C("TextBox6").Text)

        f1.ComboBox1.SelectedItem = "My Documents"
        ' The folder is DB plus the title's first word, so the timetable saves in DBSchool, and
        ' the XAML is read back from there below.
        f1.TextBox2.Text = "DB" & title.Split(" "c)(0)
        f1.TextBox3.Text = "data"
        f1.CheckBox1.Checked = True
        f1.SaveToolStripMenuItem.PerformClick()
        Dim flow = XElement.Load(Ui.Docs & "/" & f1.TextBox2.Text & "/data.xaml")
        Assert.Equal(2, flow.Elements.Count(Function(el) el.Name.LocalName = "List"))
        f.Hide()
        f1.DataEditorToolStripMenuItem.PerformClick()
        Assert.True(f.Visible)

        ' Record 9 is typed over the boxes first, so matching record 2 afterwards shows that Load
        ' replaced every field from the file, using the ID 2 still in TextBox6.
        Fill(record(9))
        C("Button4").PerformClick()
        Assert.Equal(record(2), Shown())
        Assert.Equal("There are 2 record(s) in the XML file", C("Label7").Text)
        Assert.Equal(title & " - data", f.Text)
        C("ToolStrip1").Items("ToolStripButton1").PerformClick()
        Assert.Equal(record(1), Shown())
        C("ToolStrip1").Items("ToolStripButton4").PerformClick()
        Assert.Equal("2", C("TextBox6").Text)
        Assert.Equal(record(2), Shown())
        Assert.Empty(Ui.Messages)

        ' Transcribe with an end below the start copies nothing.
        f1.RichTextBox1.Clear()
        C("TextBox8").Text = "1"
        C("Button5").PerformClick()
        Assert.Equal("", f1.RichTextBox1.Text)
        ' An empty ID makes Write fail with the first expected message, and the missing file name
        ' makes Load fail with the second.
        C("TextBox6").Text = ""
        C("Button2").PerformClick()
        f1.TextBox3.Text = "missing"
        C("Button4").PerformClick()
        Assert.Equal({"Please insert the needed values", "No file has been loaded."}, Ui.Messages)
    End Sub
End Class
