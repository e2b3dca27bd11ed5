Imports System.Diagnostics
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' In the million rows sample a click on a cell answers at once; each laid out all the rows again several times (seconds).
Public Class MillionRowsClickTests

    <Fact>
    Public Sub MillionRows_ClickOnCell_ActivatesItsRowPromptly()
        Dim f As New frmUltraDataSource1()
        Try
            f.Show()
            Dim grid = Field(Of UltraGrid)(f, "UltraGrid1")
            grid.Refresh()
            Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
            Dim press = grid.GetType().GetMethod("OnMouseDown", flags)
            Dim first = grid.Rows(5).Cells("Col1").GetUIElement(Nothing, Nothing).Rect
            press.Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, first.X + 5, first.Y + 5, 0)})
            grid.Update()
            ' The second click and the paint that follows it, timed.
            Dim cellRect = grid.Rows(8).Cells("Col1").GetUIElement(Nothing, Nothing).Rect
            Dim watch = Stopwatch.StartNew()
            press.Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, cellRect.X + 5, cellRect.Y + 5, 0)})
            grid.Update()
            watch.Stop()
            Assert.Same(grid.Rows(8), grid.ActiveRow)
            ' Some 2.3 s here before (four layouts of every row and a walk over them at the paint); now well under a tenth of that.
            Assert.InRange(watch.ElapsedMilliseconds, 0, 1000)
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
