Imports GridUsingUltraEditors
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class AlignmentTests

    <Fact>
    Public Sub ParCells_AreDrawnAtTheirRightEnd()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True)(0), UltraGrid)
            ' Row 3 (Ribs) isn't the active row: its Par cell "18" is drawn in the plain text colour.
            Dim r = grid.Rows(3).Cells(3).GetUIElement(Nothing, Nothing).Rect
            Using bitmap As New Bitmap(grid.Width, grid.Height)
                grid.DrawToBitmap(bitmap, New Rectangle(Point.Empty, grid.Size))
                Dim inked = Enumerable.Range(r.X + 1, r.Width - 2).Where(Function(x) Enumerable.Range(r.Y + 1, r.Height - 2).Any(Function(y) bitmap.GetPixel(x, y).GetBrightness() < 0.3)).ToList()
                Assert.NotEmpty(inked)
                ' The Currency appearance (TextHAlign Right) puts the text in the cell's right half.
                Assert.True(inked.Min() > r.X + r.Width \ 2, "text starts at " & inked.Min() & " in " & r.ToString())
            End Using
        Finally
            form.Close()
        End Try
    End Sub
End Class
