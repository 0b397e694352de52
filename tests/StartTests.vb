''' <summary>
''' Checks the main window's first appearance. With options written, it opens on the second tab with
''' a loaded status and no messages; with the options file deleted, it shows exactly one message
''' asking to save.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensOnTheXmlEditor()
        Ui.Run(Sub()
                   Ui.Options()
                   Dim f = Ui.Forms.Form1
                   f.Show()
                   ' Index 1 is the second tab, the XML editor the test name refers to.
                   Assert.Equal(1, f.TabControl1.SelectedIndex)
                   Assert.Equal("Program Loaded", f.ActionLabel.Text)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstStartWithNoOptionsAsksToSave()
        Ui.Run(Sub()
                   ' Options is not called and the XMLDB.xml file under XMLO is deleted, so Form1
                   ' has no options file to read at start.
                   File.Delete(Ui.Docs & "/XMLO/XMLDB.xml")
                   Ui.Forms.Form1.Show()
                   Assert.Equal({"Please save the file!"}, Ui.Messages)
               End Sub)
    End Sub
End Class
