Imports System.Diagnostics
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The million rows sample opens, answers the mouse and scrolls without laying out and measuring each row again and again.
Public Class MillionRowsTests

    <Fact>
    Public Sub MillionRows_ShowHoverAndWheel_AnswerPromptly()
        Dim f As New frmUltraDataSource1()
        Try
            Dim watch = Stopwatch.StartNew()
            f.Show()
            Dim grid = DirectCast(f.GetType().GetProperty("UltraGrid1", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f, Nothing), UltraGrid)
            grid.Refresh()
            Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
            grid.GetType().GetMethod("OnMouseMove", flags).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.None, 0, 100, 60, 0)})
            grid.GetType().GetMethod("OnMouseWheel", flags).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.None, 0, 100, 60, -120)})
            grid.Refresh()
            ' Laid out for each of the million rows at every step, this took some fifty seconds.
            Assert.InRange(watch.ElapsedMilliseconds, 0, 25000)
            ' The wheel scrolled three rows under the header.
            Dim header = grid.DisplayLayout.Bands(0).Columns("Index").Header.GetUIElement().Rect
            Assert.Equal(header.Bottom, grid.Rows(3).Cells("Index").GetUIElement(Nothing, Nothing).Rect.Top)
            ' A click on a row's cell activates it; its hit tests, activation and edit start laid the lines out a dozen times.
            Dim cellRect = grid.Rows(5).Cells("Col1").GetUIElement(Nothing, Nothing).Rect
            watch.Restart()
            grid.GetType().GetMethod("OnMouseDown", flags).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, cellRect.X + 5, cellRect.Y + 5, 0)})
            Assert.InRange(watch.ElapsedMilliseconds, 0, 3000)
            Assert.Same(grid.Rows(5), grid.ActiveRow)
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
