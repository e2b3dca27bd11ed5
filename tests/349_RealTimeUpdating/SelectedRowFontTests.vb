Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports RealTimeUpdating.RealTimeUpdating
Imports Xunit

' The row a click selects is drawn in the SelectedRowAppearance's bold font.
Public Class SelectedRowFontTests

    ''' <summary>The dark (text) pixels the grid draws in the cell.</summary>
    Private Shared Function Ink(ByVal grid As UltraGrid, ByVal cell As UltraGridCell) As Integer
        Dim r As Rectangle = cell.GetUIElement(Nothing, Nothing).Rect
        Using drawn As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(drawn, New Rectangle(Point.Empty, grid.Size))
            Return (From x In Enumerable.Range(r.X + 2, r.Width - 4) From y In Enumerable.Range(r.Y + 2, r.Height - 4)
                    Let c = drawn.GetPixel(x, y) Where CInt(c.R) + c.G + c.B < 200).Count()
        End Using
    End Function

    <Fact>
    Public Sub ClickedRow_IsDrawnBold()
        Using form As New Form1()
            form.Show()
            Application.DoEvents()
            Dim grid As UltraGrid = form.ultraGrid1
            Dim r As Rectangle = grid.Rows(2).Cells("DriverName").GetUIElement(Nothing, Nothing).Rect
            GetType(UltraGrid).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, r.X + 5, r.Y + 5, 0)})
            Assert.True(grid.Rows(2).Selected)
            ' Every row shows 500 miles remaining: the selected row's is drawn with more ink.
            Assert.True(Ink(grid, grid.Rows(2).Cells("MilesRemaining")) > Ink(grid, grid.Rows(4).Cells("MilesRemaining")) * 1.2)
            form.Close()
        End Using
    End Sub

End Class
