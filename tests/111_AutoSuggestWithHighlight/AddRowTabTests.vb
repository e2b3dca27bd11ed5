Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class AddRowTabTests

    ' Types the text into the cell's edit control (the control the grid added last) and presses Tab there.
    Private Shared Sub TypeAndTab(grid As UltraGrid, text As String)
        Dim editor = grid.Controls.Cast(Of Control)().Last()
        editor.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, New Object() {New KeyEventArgs(Keys.Tab)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub TabFromTheAddedRowsLastCell_CommitsItAndEditsTheAddRow()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            Dim table = DirectCast(grid.DataSource, DataTable)
            grid.ActiveCell = grid.Rows.TemplateAddRow.Cells("Label")
            Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode))
            TypeAndTab(grid, "January")
            Assert.Equal("Value", grid.ActiveCell.Column.Key)
            TypeAndTab(grid, "5")
            ' The row is in the table now, and the add row below it edits its first cell.
            Assert.Equal(1, table.Rows.Count)
            Assert.Equal(5UI, table.Rows(0)("Value"))
            Assert.Same(grid.Rows.TemplateAddRow, grid.ActiveCell.Row)
            Assert.Equal("Label", grid.ActiveCell.Column.Key)
            Assert.True(grid.ActiveCell.IsInEditMode)
        Finally
            form.Close()
        End Try
    End Sub
End Class
