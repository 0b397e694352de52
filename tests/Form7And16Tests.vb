''' <summary>
''' Drives the stock taking and document forms end to end through Form1, checking the XML and XAML
''' they write, the saved file they load back, the record toolbar and the messages shown on bad
''' input. SaveFile stores Form1's text under one My Documents folder, so each test can reload its
''' form from a named file. Other tests trace the balance calculation and the table XML that Form7
''' builds for Form13.
''' </summary>
Public Class Form7And16Tests

    ' Saves Form1's text boxes with File > Save as My Documents\Folder\Name.
    Private Sub SaveFile(ByVal Name As String)
        Dim f1 = Ui.Forms.Form1
        f1.ComboBox1.SelectedItem = "My Documents"
        f1.TextBox2.Text = "Forms7And16"
        f1.TextBox3.Text = Name
        f1.CheckBox1.Checked = True
        Ui.Click(f1.SaveToolStripMenuItem)
    End Sub

    <Fact>
    Public Sub StockTakingFileIsWrittenSavedLoadedAndNavigated()
        Ui.Run(Sub()
                   Ui.Options()
                   Ui.Forms.Form1.Show()
                   Ui.Launch(Ui.Forms.Form1.Button6)
                   Dim f = Ui.Forms.Form7
                   Assert.True(f.Visible And f.CheckBox1.Checked And f.CheckBox2.Checked)
                   f.CheckBox3.Checked = True
                   Ui.Click(f.Button1)
                   ' With Auto ID on, WriteData raises TextBox6 before writing, so these two
                   ' records take ids 1 and 2, and End File writes 2 as the Count.
                   f.TextBox2.Text = "1 May" : f.TextBox3.Text = "Nails" : f.TextBox4.Text = "5" : f.TextBox5.Text = "1" : f.TextBox9.Text = "4"
                   Ui.Click(f.Button2)
                   f.TextBox2.Text = "2 May" : f.TextBox3.Text = "Screws" : f.TextBox4.Text = "7" : f.TextBox5.Text = "2" : f.TextBox9.Text = "5"
                   Ui.Click(f.Button2)
                   Ui.Click(f.Button3)
                   Assert.Equal("2", f.TextBox6.Text)
                   Dim xml = XElement.Parse(Ui.Forms.Form1.RichTextBox1.Text)
                   Assert.Equal("Stock", xml.Name.LocalName)
                   Assert.Equal("Stock Taking", xml.Element("Type").Value)
                   Assert.Equal("2", xml.Elements("Transaction").Last.Element("Item").Attribute("id").Value)
                   ' The XAML side is a FlowDocument holding one List per written record, so two
                   ' writes give two List elements.
                   Assert.Equal(2, XElement.Parse(Ui.Forms.Form1.RichTextBox2.Text).Elements.Count(Function(el) el.Name.LocalName = "List"))

                   SaveFile("stock")
                   ' TextBox6 still holds 2, so Load reads record 2 and must refill the cleared
                   ' boxes from the file.
                   f.TextBox3.Text = "" : f.TextBox9.Text = ""
                   Ui.Click(f.Button4)
                   Assert.Equal({"2 May", "Screws", "7", "2", "5"}, {f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text, f.TextBox5.Text, f.TextBox9.Text})
                   Assert.Equal("There are 2 record(s) in the XML file", f.Label7.Text)
                   Assert.Equal("Stock Taking Database - stock", f.Text)

                   ' First sets the ID to 1, and Last sets it to the saved Count, 2; each is
                   ' followed by a load of that record.
                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal("Nails", f.TextBox3.Text)
                   Ui.Click(f.ToolStripButton4)
                   Assert.Equal({"2", "Screws"}, {f.TextBox6.Text, f.TextBox3.Text})

                   ' Transcribe with an end below the start copies nothing.
                   Ui.Forms.Form1.RichTextBox1.Clear()
                   ' With TextBox6 at 2 and the end at 1, the Do Until test is already true, so
                   ' neither LoadData nor WriteData runs and Form1's XML stays empty.
                   f.TextBox8.Text = "1"
                   Ui.Click(f.Button5)
                   Assert.Equal("", Ui.Forms.Form1.RichTextBox1.Text)
                   ' An empty ID fails the Integer conversion in WriteData, and Button2 shows the
                   ' first message. Loading a file named missing then fails and shows the second.
                   f.TextBox6.Text = ""
                   Ui.Click(f.Button2)
                   Ui.Forms.Form1.TextBox3.Text = "missing"
                   Ui.Click(f.Button4)
                   Assert.Equal({"Please insert the needed values", "No file has been loaded."}, Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub StockTakingCalculateAddsThenRemoves()
        Ui.Run(Sub()
                   Dim f = Ui.Forms.Form7
                   f.Show()
                   ' Button7 runs Add then Remove: 10 plus 5 gives 15, and less 3 gives 12.
                   f.TextBox9.Text = "10" : f.TextBox4.Text = "5" : f.TextBox5.Text = "3"
                   Ui.Click(f.Button7)
                   Assert.Equal("12", f.TextBox9.Text)
                   Assert.Empty(Ui.Messages)
                   ' An empty added count throws in Add before the balance changes, and the catch
                   ' puts back 12 and shows the message.
                   f.TextBox4.Text = ""
                   Ui.Click(f.Button7)
                   Assert.Equal({"Please insert the needed values"}, Ui.Messages)
                   ' Items added with none removed leave the balance as it was.
                   f.TextBox4.Text = "5" : f.TextBox5.Text = ""
                   ' Add writes 17 before Remove throws on the empty removed count, and the catch
                   ' restores the 12 saved at the start.
                   Ui.Click(f.Button7)
                   Assert.Equal("12", f.TextBox9.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StockTakingMakesTableXml()
        Ui.Run(Sub()
                   Ui.Options()
                   Ui.Forms.Form1.Show()
                   ' The saved file holds one record with id 1 and a Count of 1, so Button6 loads
                   ' exactly one record.
                   Ui.Forms.Form1.RichTextBox1.Text = "<Stock><Type>Stock Taking</Type>" &
                       "<Transaction><Dat id=""1"">1 May</Dat><Item id=""1"">Nails</Item><Add id=""1"">5</Add><Remove id=""1"">1</Remove><Balance id=""1"">4</Balance></Transaction>" &
                       "<Counter><Count>1</Count></Counter></Stock>"
                   SaveFile("stocktable")
                   Ui.Launch(Ui.Forms.Form1.Button6)
                   Ui.Forms.Form7.CheckBox1.Checked = False
                   ' Button6 resets TextBox6 to 0 and loads each id up to the Count, appending a
                   ' Transaction for each to Form13's box.
                   Ui.Click(Ui.Forms.Form7.Button6)
                   Dim table = XElement.Parse(Ui.Forms.Form13.RichTextBox1.Text)
                   Assert.Equal("Stock Taking", table.Element("Type").Value)
                   Dim t = table.Element("Transaction")
                   Assert.Equal("1", t.Attribute("id").Value)
                   Assert.Equal({"1 May", "Nails", "5", "1", "4"}, t.Elements.Select(Function(el) el.Value).ToArray)
                   ' The table form moves the id onto Transaction, so its children carry none.
                   Assert.Null(t.Element("Item").Attribute("id"))
                   Assert.Equal("1", table.Element("Counter").Element("Count").Value)
                   Assert.Empty(Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub DocumentFileIsWrittenSavedLoadedAndNavigated()
        Ui.Run(Sub()
                   Ui.Options()
                   Ui.Forms.Form1.Show()
                   Ui.Launch(Ui.Forms.Form1.Button12)
                   Dim f = Ui.Forms.Form16
                   Assert.True(f.Visible And f.CheckBox1.Checked And f.CheckBox2.Checked)
                   f.CheckBox3.Checked = True
                   f.TextBox1.Text = "Notes" : f.TextBox2.Text = "Ann"
                   Ui.Click(f.Button1)
                   ' The first record is written with CheckBox4 off, and the second with it on and
                   ' a heading in TextBox3. The load below is expected to bring back the second
                   ' record's checkbox state.
                   f.CheckBox4.Checked = False : f.TextBox4.Text = "First text"
                   Ui.Click(f.Button2)
                   f.CheckBox4.Checked = True : f.TextBox3.Text = "Part two" : f.TextBox4.Text = "Second text" : f.TextBox9.Text = "x"
                   Ui.Click(f.Button2)
                   Ui.Click(f.Button3)
                   Assert.Equal(2, XElement.Parse(Ui.Forms.Form1.RichTextBox2.Text).Elements.Count(Function(el) el.Name.LocalName = "List"))

                   SaveFile("document")
                   ' Form10 reads the document as this form writes it.
                   Ui.Forms.Form10.DocLoadDocument()
                   Dim shown = Ui.Forms.Form10.RichTextBox1.Text
                   Assert.Contains("Notes by Ann", shown)
                   ' Form10 must show the first record's text, then the second record's heading,
                   ' then its text.
                   Assert.True(shown.IndexOf("First text") < shown.IndexOf("Part two") And shown.IndexOf("Part two") < shown.IndexOf("Second text"), shown)

                   ' These boxes and CheckBox4 are cleared so the load must restore them from the
                   ' saved record 2.
                   f.CheckBox4.Checked = False : f.TextBox1.Text = "" : f.TextBox3.Text = "" : f.TextBox4.Text = ""
                   Ui.Click(f.Button4)
                   Assert.Equal({"Notes", "Ann", "Part two", "Second text", "x"}, {f.TextBox1.Text, f.TextBox2.Text, f.TextBox3.Text, f.TextBox4.Text, f.TextBox9.Text})
                   Assert.True(f.CheckBox4.Checked And Not f.CheckBox5.Checked)
                   Assert.Equal("There are 2 record(s) in the XML file", f.Label7.Text)
                   Assert.Equal("Document Database - document", f.Text)

                   Ui.Click(f.ToolStripButton1)
                   Assert.Equal("First text", f.TextBox4.Text)
                   Assert.False(f.CheckBox4.Checked)
                   Ui.Click(f.ToolStripButton4)
                   Assert.Equal({"2", "Second text"}, {f.TextBox6.Text, f.TextBox4.Text})

                   ' Transcribe with an end below the start copies nothing.
                   Ui.Forms.Form1.RichTextBox1.Clear()
                   ' These are the same failing actions as on the stock form.
                   f.TextBox8.Text = "1"
                   Ui.Click(f.Button5)
                   Assert.Equal("", Ui.Forms.Form1.RichTextBox1.Text)
                   f.TextBox6.Text = ""
                   Ui.Click(f.Button2)
                   Ui.Forms.Form1.TextBox3.Text = "missing"
                   Ui.Click(f.Button4)
                   Assert.Equal({"Please insert the needed values", "No file has been loaded."}, Ui.Messages)
               End Sub)
    End Sub

End Class
