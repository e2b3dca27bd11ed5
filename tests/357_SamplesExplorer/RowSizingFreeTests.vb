Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' In Row Properties, a pick in the Row Sizing combo draws the grid again at once with the new sizing (not at the next click).
Public Class RowSizingFreeTests

    <Fact>
    Public Sub RowSizingFree_RedrawsTheRowsAtOnce()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowProperties = OpenSample(Of frmRowProperties)(explorer, "RowProperties", New List(Of String))
            Dim grid As UltraGrid = form.gridRowProperties
            Dim height As Integer = RowBounds(grid, grid.Rows(2)).Height
            ' By default a drag on a row selector's bottom edge sizes all rows of the band.
            Dim selector As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(RowSelectorUIElement), grid.Rows(1)).Rect
            Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, selector.X + 2, selector.Bottom - 1, 0))
            Invoke(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, selector.X + 2, selector.Bottom + 19, 0))
            Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, selector.X + 2, selector.Bottom + 19, 0))
            Assert.Equal(height + 20, RowBounds(grid, grid.Rows(2)).Height)
            ' Free sizes rows one by one: no row was sized so, so the rows are drawn at their own height when the grid's pending paint is done.
            form.cboRowSizing.SelectedItem = "Free"
            grid.Update()
            Assert.Equal(height, grid.DisplayLayout.UIElement.GetDescendant(GetType(RowUIElement), grid.Rows(2)).Rect.Height)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
