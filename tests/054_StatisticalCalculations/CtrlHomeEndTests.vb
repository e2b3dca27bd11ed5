' Drives the frmMain grid with key presses through its protected OnKeyDown. It checks which rows
' are left selected after a plain Down, then Ctrl+End, then Ctrl+Home.
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports StatisticalCalculations
Imports Xunit

' In the row-selecting grid, Ctrl+End and Ctrl+Home select the row they move to instead of adding it to the selection.
Public Class CtrlHomeEndTests

    ''' <summary>
    ''' OnKeyDown is not public, so it is reached by reflection; modifiers travel in the same Keys
    ''' value, as in Keys.Control Or Keys.End.
    ''' </summary>
    Private Shared Sub Press(grid As UltraGrid, keys As Keys)
        grid.GetType().GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New KeyEventArgs(keys)})
    End Sub

    <Fact>
    Public Sub CtrlEndThenCtrlHome_LeaveOnlyTheRowMovedToSelected()
        Dim form As New frmMain()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("gridData", True).Single(), UltraGrid)
            ' Refresh lays out the rows first. Starting from row 1, Down selects row 2 alone,
            ' which gives the Ctrl keys a prior selection they must replace.
            grid.Refresh()
            grid.ActiveRow = grid.Rows(1)
            Press(grid, Keys.Down)
            Assert.Equal(New UltraGridRow() {grid.Rows(2)}, grid.Selected.Rows.Cast(Of UltraGridRow)().ToArray())
            Press(grid, Keys.Control Or Keys.End)
            Assert.Equal(New UltraGridRow() {grid.Rows(grid.Rows.Count - 1)}, grid.Selected.Rows.Cast(Of UltraGridRow)().ToArray())
            Press(grid, Keys.Control Or Keys.Home)
            Assert.Equal(New UltraGridRow() {grid.Rows(0)}, grid.Selected.Rows.Cast(Of UltraGridRow)().ToArray())
        Finally
            form.Close()
        End Try
    End Sub

End Class
