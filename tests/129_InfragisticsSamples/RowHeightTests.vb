' Reads Employees.xml from the test's base directory, adds a DateTime column named Date, puts the
' set into the form's private field before showing the form, and expects the first grid row's
' Notes cell to be drawn 50 pixels high.
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class RowHeightTests

    <Fact>
    Public Sub MinRowHeight50_MakesRowsThatHighForTheirNotes()
        Dim form As New Infragistics.Samples.NotesDataBinding()
        Try
            Dim data As New DataSet()
            data.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Employees.xml"))
            data.Tables(0).Columns.Add("Date", GetType(DateTime))
            form.GetType().GetField("_employeesDataSet", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, data)
            form.Show()
            Application.DoEvents()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True)(0), UltraGrid)
            Assert.Equal(50, grid.Rows(0).Cells("Notes").GetUIElement(Nothing, Nothing).Rect.Height)
        Finally
            form.Close()
        End Try
    End Sub
End Class
