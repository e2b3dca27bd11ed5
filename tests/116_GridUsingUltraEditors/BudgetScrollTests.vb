Imports GridUsingUltraEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class BudgetScrollTests

    <Fact>
    Public Sub ScrolledRight_BudgetCellKeepsItsOptionsOnOneLine()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True)(0), UltraGrid)
            ' The user drags the horizontal bar to its right end: the Budget column is cut by the left edge.
            Dim bar = grid.Controls.OfType(Of HScrollBar)().Single()
            bar.Value = bar.Maximum - bar.LargeChange + 1
            Application.DoEvents()
            Dim r = grid.Rows(3).Cells(2).GetUIElement(Nothing, Nothing).Rect
            Assert.True(r.Width < grid.DisplayLayout.Bands(0).Columns(2).Width, "Budget cell " & r.ToString() & " isn't cut")
            Using bitmap As New Bitmap(grid.Width, grid.Height)
                grid.DrawToBitmap(bitmap, New Rectangle(Point.Empty, grid.Size))
                Dim inked = Enumerable.Range(r.Y + 1, r.Height - 2).Where(Function(y) Enumerable.Range(r.X + 1, r.Width - 2).Any(Function(x) bitmap.GetPixel(x, y).GetBrightness() < 0.3)).ToList()
                Assert.NotEmpty(inked)
                ' One line of option buttons and texts: the inked rows run without a gap.
                Assert.Equal(inked.Count, inked.Max() - inked.Min() + 1)
            End Using
        Finally
            form.Close()
        End Try
    End Sub
End Class
