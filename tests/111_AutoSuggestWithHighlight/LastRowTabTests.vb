Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' Tab from the last cell of the last row (not the add row) goes on to the add row.
Public Class LastRowTabTests

    ' Types the text into the cell's edit control (the control the grid added last) and presses Tab there.
    Private Shared Sub TypeAndTab(grid As UltraGrid, text As String)
        Dim editor = grid.Controls.Cast(Of Control)().Last()
        editor.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, New Object() {New KeyEventArgs(Keys.Tab)})
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub TabFromTheLastRowsLastCell_EditsTheAddRow()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            grid.ActiveCell = grid.Rows.TemplateAddRow.Cells("Label")
            Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode))
            TypeAndTab(grid, "January")
            TypeAndTab(grid, "1")
            Assert.Equal(1, grid.Rows.Count)
            grid.ActiveCell = grid.Rows(0).Cells("Value")
            Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode))
            TypeAndTab(grid, "2")
            Assert.Same(grid.Rows.TemplateAddRow, grid.ActiveCell.Row)
            Assert.Equal("Label", grid.ActiveCell.Column.Key)
            Assert.True(grid.ActiveCell.IsInEditMode)
        Finally
            form.Close()
        End Try
    End Sub
End Class
