Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' With Default Column Sizing checked, the grid's own column sizing shows a bar while a header's edge is dragged and
' sizes the column, raising AfterColPosChanged, once on release (the sample's own handlers size it at once with the box unchecked).
Public Class ColumnSizingTests

    <Fact>
    Public Sub ColumnSizing_DefaultSizingSizesTheColumnOnReleaseNotWhileDragging()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnSizing = OpenSample(Of frmColumnSizing)(explorer, "ColumnSizing", New List(Of String))
            Dim grid As UltraGrid = form.gridColumnSizing
            Assert.True(form.chkDefaultColumnSizing.Checked)
            grid.Refresh()
            Dim column As UltraGridColumn = grid.DisplayLayout.Bands(0).Columns("FirstName")
            Dim width As Integer = column.Width
            Dim edge As Rectangle = column.Header.GetUIElement().Rect
            Dim x As Integer = edge.Right - 1
            Dim y As Integer = edge.Top + edge.Height \ 2
            Dim moved As Integer = 0
            AddHandler grid.AfterColPosChanged, Sub(s, e) moved += 1
            Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
            Invoke(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, x + 20, y, 0))
            Invoke(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, x + 40, y, 0))
            Assert.Equal(width, column.Width)
            Assert.Equal(0, moved)
            Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, x + 40, y, 0))
            Assert.Equal(width + 40, column.Width)
            Assert.Equal(1, moved)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
