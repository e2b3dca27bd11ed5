' Drives the Cut Copy Paste sample's grid with mouse events passed through Invoke, in the order
' press, move, release, and then reads the grid's Selected.Cells to check which cells the drag
' took in.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' frmCutCopyPaste: a drag over the cells selects the block between the cell pressed and the cell under the mouse.
Public Class CellDragTests

    <Fact>
    Public Sub CutCopyPaste_DraggingOverCells_SelectsTheirBlock()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCutCopyPaste = OpenSample(Of frmCutCopyPaste)(explorer, "CutCopyPaste", New List(Of String))
            Dim grid As UltraGrid = form.UltraGrid1
            ' Both points sit 5 pixels inside each cell's top-left corner, so they land inside the
            ' cell and not on its border.
            Dim fromCell As Rectangle = grid.Rows(1).Cells("CompanyName").GetUIElement(Nothing, Nothing).Rect
            Dim toCell As Rectangle = grid.Rows(3).Cells("ContactName").GetUIElement(Nothing, Nothing).Rect
            Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, fromCell.X + 5, fromCell.Y + 5, 0))
            Invoke(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, toCell.X + 5, toCell.Y + 5, 0))
            Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, toCell.X + 5, toCell.Y + 5, 0))
            ' Rows 1 to 3 times the two columns CompanyName and ContactName gives 3 × 2 = 6 cells.
            Assert.Equal(6, grid.Selected.Cells.Count)
            Assert.True(grid.Rows(2).Cells("ContactName").Selected)
            ' ContactTitle lies just past the release cell's column, so it shows that the block
            ' stops at the cell under the mouse.
            Assert.False(grid.Rows(2).Cells("ContactTitle").Selected)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
