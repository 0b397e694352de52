''' <summary>
''' Shows the table file named in Form13 (folder TextBox7, name TextBox3, ".t.xml") as a grid: an
''' id column, then one column per child element of the records named Type.
''' </summary>
Public Class Form14
    ''' <summary>
    ''' The record element, set by Form13.ViewTable: Contact, Service, Transaction or result.
    ''' </summary>
    Public Type As String

    ''' <summary>
    ''' Form13.ViewTable calls Show each time, also while this form is open, so each call fills the
    ''' grid again from the file it was called for.
    ''' </summary>
    Public Shadows Sub Show()
        MyBase.Show()
        ViewTable()
    End Sub

    Public Sub ViewTable()
        DataGridView1.Rows.Clear()
        DataGridView1.Columns.Clear()
        Try
            Dim xmlFile As XElement = XElement.Load(Form13.TextBox7.Text & Form13.TextBox3.Text & ".t.xml")
            Dim Records = xmlFile.Elements(Type).ToList
            DataGridView1.Columns.Add("id", "id")
            ' Columns follow the order in which the child names first appear.
            For Each ColumnName In Records.Elements.Select(Function(el) el.Name.LocalName).Distinct
                DataGridView1.Columns.Add(ColumnName, ColumnName)
            Next
            For Each Record In Records
                Dim Row As DataGridViewRow = DataGridView1.Rows(DataGridView1.Rows.Add())
                Row.Cells("id").Value = CStr(Record.Attribute("id"))
                For Each el In Record.Elements
                    Row.Cells(el.Name.LocalName).Value = el.Value
                Next
            Next
        Catch ex As Exception
            ' Form13 has already said "Loading of Document Failed!" for this file, so the grid is
            ' only left empty.
        End Try
    End Sub

End Class
