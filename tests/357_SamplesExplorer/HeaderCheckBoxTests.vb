' Opens the check-box-in-header sample, sets the Bool column's alignment, presses the header at a
' point worked out from its rectangle, and reports whether every Bool cell ended up checked. Each
' call builds and disposes its own explorer. An optional callback inspects the grid and header
' rectangle before the press. The press is a direct down-and-up pair.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The Center and Top check box alignments put the header's box in its middle and above the caption.
Public Class HeaderCheckBoxTests

    ''' <summary>
    ''' Both handlers are looked up on Control, where they are protected. Invoke still dispatches to
    ''' the grid's overrides, at the same point each time.
    ''' </summary>
    Private Shared Sub Press(ByVal grid As UltraGrid, ByVal x As Integer, ByVal y As Integer)
        For Each handler As String In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
        Next
    End Sub

    ''' <summary>Opens the sample, picks the alignment, presses the Bool header at the point (relative to the header) and returns whether every Bool cell is then checked.</summary>
    Private Shared Function PressBoolHeader(ByVal alignment As HeaderCheckBoxAlignment, ByVal at As Func(Of Rectangle, Point), ByVal check As Action(Of UltraGrid, Rectangle)) As Boolean
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmCheckboxInHeaders = OpenSample(Of frmCheckboxInHeaders)(explorer, "CheckboxInHeaders", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "ultraGrid1")
            ' The alignment is set before the header rectangle is read, so the rectangle and the
            ' press reflect it.
            Field(Of Infragistics.Win.UltraWinEditors.UltraOptionSet)(form, "optCheckBoxAlignment").Value = alignment
            Dim header As Rectangle = grid.DisplayLayout.Bands(0).Columns("Bool").Header.GetUIElement().Rect
            If check IsNot Nothing Then check(grid, header)
            Dim p As Point = at(header)
            Press(grid, p.X, p.Y)
            ' Every row must hold a checked Bool; CBool throws if a cell holds no
            ' Boolean-convertible value.
            Return grid.Rows.Cast(Of UltraGridRow)().All(Function(r) CBool(r.Cells("Bool").Value))
        Finally
            explorer.Dispose()
        End Try
    End Function

    <Fact>
    Public Sub Center_PutsTheBoxInTheHeadersMiddle()
        ' For a header at (200, 0) sized 80 by 40, the press lands at (240, 20).
        Assert.True(PressBoolHeader(HeaderCheckBoxAlignment.Center, Function(h) New Point(h.X + h.Width \ 2, h.Y + h.Height \ 2), Nothing))
    End Sub

    <Fact>
    Public Sub Top_PutsTheBoxAboveTheCaption()
        ' Presses a quarter of the way down, in the header's upper half.
        Assert.True(PressBoolHeader(HeaderCheckBoxAlignment.Top, Function(h) New Point(h.X + h.Width \ 2, h.Y + h.Height \ 4),
            Sub(grid, h)
                Using drawn As New Bitmap(grid.Width, grid.Height)
                    grid.DrawToBitmap(drawn, New Rectangle(Point.Empty, grid.Size))
                    ' Scans a strip a third of the header wide, starting 4 pixels in, over rows y0
                    ' to y1 - 1, for pixels with brightness below 0.3.
                    Dim dark As Func(Of Integer, Integer, Boolean) = Function(y0, y1) (From x In Enumerable.Range(h.X + 4, h.Width \ 3) From y In Enumerable.Range(y0, y1 - y0) Where drawn.GetPixel(x, y).GetBrightness() < 0.3F).Any()
                    ' The upper half must hold no dark pixels, and the lower half must hold some.
                    Assert.False(dark(h.Y + 2, h.Y + h.Height \ 2 - 1))
                    Assert.True(dark(h.Y + h.Height \ 2, h.Bottom - 2))
                End Using
            End Sub))
    End Sub
End Class
