' Opens Column Styles, switches the style combo to Image, and clicks the centre of row 3's Image
' and ImageWithShadow cells in turn. Each click is a mouse down, up and click, then DoEvents, all
' run through CloseDialogsWhile. Whatever that returns is gathered in the same list OpenSample was
' given. Each cell must become active without entering edit mode or showing a text box, and must
' keep an Image value. The list must be empty at the end.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' In Column Styles, a click on an Image or ImageWithShadow cell activates it and opens no text box (its picture stays).
Public Class ImageCellClickTests

    <Fact>
    Public Sub ImageCellClick_OpensNoTextBox()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim shown As New List(Of String)
            Dim form As frmColumnStyles = OpenSample(Of frmColumnStyles)(explorer, "ColumnStyles", shown)
            Dim grid As UltraGrid = Field(Of UltraGrid)(form, "UltraGrid1")
            ' The sample's style combo scrolls the column into view.
            Field(Of ComboBox)(form, "cboColumnStyle").SelectedItem = "Image"
            For Each style As String In {"Image", "ImageWithShadow"}
                ' Refreshed on each pass so the cell rectangle reflects the current layout.
                grid.Refresh()
                Dim cell As UltraGridCell = grid.Rows(3).Cells(style)
                Dim bounds As Rectangle = cell.GetUIElement(Nothing, Nothing).Rect
                Dim click As New MouseEventArgs(MouseButtons.Left, 1, bounds.X + bounds.Width \ 2, bounds.Y + bounds.Height \ 2, 0)
                ' The returned entries accumulate across both styles and are checked together
                ' after the loop.
                shown.AddRange(CloseDialogsWhile(Sub()
                                                     Invoke(grid, "OnMouseDown", click)
                                                     Invoke(grid, "OnMouseUp", click)
                                                     Invoke(grid, "OnClick", EventArgs.Empty)
                                                     Application.DoEvents()
                                                 End Sub))
                Assert.Same(cell, grid.ActiveCell)
                Assert.False(cell.IsInEditMode, style)
                Assert.False(grid.Controls.OfType(Of TextBox)().Any(Function(t) t.Visible), style)
                ' IsAssignableFrom accepts any Image subtype, such as Bitmap.
                Assert.IsAssignableFrom(Of Image)(cell.Value)
            Next
            Assert.Empty(shown)
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
