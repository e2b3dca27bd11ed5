Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' In Column Styles, "Always" in the "show buttons" combo redraws the grid at once, and every drop-down cell (not only the one
' being edited) shows its arrow: a button face at the cell's right end.
Public Class ButtonDisplayStyleTests

    <Fact>
    Public Sub Always_ShowsAnArrowInEveryDropDownCell()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "UltraGrid1")
            grid.Refresh()
            Dim redrawn As Boolean = False
            AddHandler grid.Invalidated, Sub(s, e) redrawn = True
            Field(Of ComboBox)(form, "cboButtonWhenToDisplay").SelectedItem = "Always"
            Assert.True(redrawn)
            For Each style As String In {"DropDown", "DropDownList", "DropDownValidate", "DropDownCalendar"}
                ' The sample's style combo scrolls the column into view.
                Field(Of ComboBox)(form, "cboColumnStyle").SelectedItem = style
                grid.Refresh()
                Dim cell As Rectangle = grid.Rows(1).Cells(style).GetUIElement(Nothing, Nothing).Rect
                Using drawn As New Bitmap(grid.Width, grid.Height)
                    grid.DrawToBitmap(drawn, New Rectangle(Point.Empty, grid.Size))
                    Dim face As Boolean = (From x In Enumerable.Range(cell.Right - 16, 16) From y In Enumerable.Range(cell.Y, cell.Height)
                                           Where drawn.GetPixel(x, y).ToArgb() = SystemColors.Control.ToArgb()).Any()
                    Assert.True(face, style)
                End Using
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
