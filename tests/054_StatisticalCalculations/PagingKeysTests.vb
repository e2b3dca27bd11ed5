' Sends paging keys to frmMain's grid through its protected OnKeyDown and follows the active row
' and cell. PageDown leaves row 0 for a row past 1. Ctrl+End and Ctrl+Home reach the last and
' first rows. End and Home reach the Median and January columns.
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports StatisticalCalculations
Imports Xunit

' The paging keys move through the grid's rows and cells.
Public Class PagingKeysTests

    Private Shared Sub Press(grid As UltraGrid, keys As Keys)
        grid.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New KeyEventArgs(keys)})
    End Sub

    <Fact>
    Public Sub PageDownCtrlEndCtrlHomeAndEnd_MoveTheActiveRowAndCell()
        Dim form As New frmMain()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("gridData", True).Single(), UltraGrid)
            grid.Refresh()
            ' Starting on a cell rather than only a row gives End and Home a cell to move along
            ' the row.
            grid.ActiveCell = grid.Rows(0).Cells("January")
            Press(grid, Keys.PageDown)
            Assert.True(grid.ActiveRow.Index > 1)
            Press(grid, Keys.Control Or Keys.End)
            Assert.Same(grid.Rows(grid.Rows.Count - 1), grid.ActiveRow)
            Press(grid, Keys.Control Or Keys.Home)
            Assert.Same(grid.Rows(0), grid.ActiveRow)
            Press(grid, Keys.End)
            Assert.Equal("Median", grid.ActiveCell.Column.Key)
            Press(grid, Keys.Home)
            Assert.Equal("January", grid.ActiveCell.Column.Key)
        Finally
            form.Close()
        End Try
    End Sub

End Class
