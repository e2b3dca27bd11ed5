Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' In Column Styles, the Image and ImageWithShadow cells show their picture (the sample's blue information icon), not the
' value's type name, also with the columns fitted to the grid.
Public Class ImageCellsTests

    <Fact>
    Public Sub ImageCells_ShowTheIcon()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles", New List(Of String))
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "UltraGrid1")
            ' The sample's style combo scrolls the column into view.
            Field(Of ComboBox)(form, "cboColumnStyle").SelectedItem = "Image"
            For Each fit As Boolean In {False, True}
                Field(Of CheckBox)(form, "chkAutoFillToColumn").Checked = fit
                grid.Refresh()
                Using drawn As New Bitmap(grid.Width, grid.Height)
                    grid.DrawToBitmap(drawn, New Rectangle(Point.Empty, grid.Size))
                    For Each style As String In {"Image", "ImageWithShadow"}
                        Dim cell As Rectangle = grid.Rows(3).Cells(style).GetUIElement(Nothing, Nothing).Rect
                        Dim blue As Boolean = (From x In Enumerable.Range(cell.X, cell.Width) From y In Enumerable.Range(cell.Y, cell.Height)
                                               Let c = drawn.GetPixel(x, y) Where CInt(c.B) - CInt(c.R) > 40).Any()
                        Assert.True(blue, style & If(fit, " fitted", ""))
                    Next
                End Using
            Next
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
