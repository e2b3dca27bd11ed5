Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' A user sizes rows by dragging a row's bottom edge on its row selector: Free sizes that row, the synchronized
' setting (which the Row Sizing combo lists) all rows of the band; Custom Edit hides its picker after a row is sized (AfterRowResize).
Public Class RowSizingTests

    ''' <summary>Presses the row's row selector at its bottom edge, drags the edge down by the distance and lets go.</summary>
    Private Shared Sub DragBottomEdge(ByVal grid As UltraGrid, ByVal row As UltraGridRow, ByVal distance As Integer)
        grid.Refresh()
        Dim selector As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(RowSelectorUIElement), row).Rect
        Dim x As Integer = selector.X + selector.Width \ 2
        Dim y As Integer = selector.Bottom - 1
        Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Invoke(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, x, y + distance, 0))
        Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, y + distance, 0))
    End Sub

    <Fact>
    Public Sub RowProperties_DraggingARowSelectorsEdgeSizesOneRowOrAllRowsOfTheBand()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmRowProperties = OpenSample(Of frmRowProperties)(explorer, "RowProperties", New List(Of String))
            Dim grid As UltraGrid = form.gridRowProperties
            Dim height As Integer = RowBounds(grid, grid.Rows(2)).Height
            form.cboRowSizing.SelectedItem = "Free"
            DragBottomEdge(grid, grid.Rows(1), 30)
            Assert.Equal(height + 30, RowBounds(grid, grid.Rows(1)).Height)
            Assert.Equal(height, RowBounds(grid, grid.Rows(2)).Height)
            form.cboRowSizing.SelectedItem = "Sychronized"
            DragBottomEdge(grid, grid.Rows(2), 10)
            Assert.Equal(height + 10, RowBounds(grid, grid.Rows(3)).Height)
            Assert.Equal(height + 10, RowBounds(grid, grid.Rows(1)).Height)
        Finally
            explorer.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CustomEdit_SizingARowHidesThePicker()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCustomEdit = OpenSample(Of frmCustomEdit)(explorer, "CustomEdit", New List(Of String))
            Dim grid As UltraGrid = form.gridCustomEdit
            grid.ActiveCell = grid.Rows(0).Cells("DepartureSpaceportID")
            grid.PerformAction(UltraGridAction.EnterEditMode)
            Assert.True(form.cboSpaceports.Visible)
            DragBottomEdge(grid, grid.Rows(1), 12)
            Assert.False(form.cboSpaceports.Visible)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
