Imports System.Threading
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test body on its own STA thread, so each test gets fresh default form instances, and
''' closes every message box the program raises, keeping its text in Messages.
''' </summary>
Public Module Ui
    Public Messages As New List(Of String)
    Public ReadOnly Docs As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Messages.Clear()
        Dim t As New Thread(Sub()
                                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler timer.Tick, AddressOf CloseDialogs
                                timer.Start()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                                timer.Stop()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                    f.Dispose()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString, failure)
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" Then
                Dim field = f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(CStr(field.GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>The program's own default instances, as Form1.Show() reaches them.</summary>
    Friend ReadOnly Property Forms As ObreRex.My.MyProject.MyForms
        Get
            Return ObreRex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Clicks a button or menu item the way a user does.</summary>
    Public Sub Click(ByVal item As Object)
        item.PerformClick()
    End Sub

    ''' <summary>An empty folder of that name under the temp folder.</summary>
    Public Function Scratch(ByVal name As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath, "obrerex-" & name)
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>Shows Form1 with the options written and its editors set to My Documents\folder\name, that folder removed first.</summary>
    Friend Function Start(ByVal folder As String, ByVal name As String, Optional ByVal Formatting As String = "Unchecked") As ObreRex.Form1
        Options(Formatting:=Formatting)
        Dim f = Forms.Form1
        f.Show()
        f.ComboBox1.SelectedItem = "My Documents"
        f.TextBox2.Text = folder
        f.TextBox3.Text = name
        f.TextBox7.Text = Docs & "\" & folder & "\"
        If Directory.Exists(Docs & "/" & folder) Then Directory.Delete(Docs & "/" & folder, True)
        Return f
    End Function

    ''' <summary>Clicks a launcher on Form1's Launch Window tab, which must be showing for the click to count.</summary>
    Public Sub Launch(ByVal button As Button)
        Forms.Form1.TabControl1.SelectedIndex = 0
        Click(button)
    End Sub

    ''' <summary>Writes an options file so that Form1 starts with these choices and no message.</summary>
    Public Sub Options(Optional ByVal Xml As String = "Checked", Optional ByVal Xaml As String = "Checked", Optional ByVal Formatting As String = "Unchecked", Optional ByVal Smtp As String = "")
        Directory.CreateDirectory(Docs & "/XMLO")
        Dim o = <Options><SO><XML><%= Xml %></XML><XAML><%= Xaml %></XAML><Formatting><%= Formatting %></Formatting></SO>
                    <F><XML><%= Xml %></XML><XAML><%= Xaml %></XAML></F>
                    <Email><SMTP><%= Smtp %></SMTP><Email>me@localhost</Email><Name>Me</Name></Email><Search><Location></Location></Search></Options>
        File.WriteAllText(Docs & "/XMLO/XMLDB.xml", o.ToString)
    End Sub
End Module
