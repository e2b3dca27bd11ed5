' Both tests check what the grid actually paints: Pixel renders a control into a bitmap with
' DrawToBitmap and reads one point's ARGB value. The View Styles test recolours the grid and
' samples a point near its bottom edge. The Appearances test opens the picker for
' SelectedCellAppearance, closes it, sets red directly on the node's Appearance, and then drags
' across cells with mouse events invoked by reflection.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The layout's back colour behind the rows; cells a drag selects show the SelectedCellAppearance.
Public Class ViewStylesAndAppearancesTests

    ''' <summary>
    ''' x and y are in the control's own coordinates, and the bitmap has the control's full size, so
    ''' the point must fall inside Width and Height or GetPixel throws.
    ''' </summary>
    Friend Shared Function Pixel(ByVal grid As Control, ByVal x As Integer, ByVal y As Integer) As Integer
        Using drawn As New Bitmap(grid.Width, grid.Height)
            grid.DrawToBitmap(drawn, New Rectangle(Point.Empty, grid.Size))
            Return drawn.GetPixel(x, y).ToArgb()
        End Using
    End Function

    ' frmViewStyles: with Colors ticked, the Blue button colours the grid's area below its rows.
    <Fact>
    Public Sub ViewStyles_ColorButtonPaintsTheGridsBackColour()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmViewStyles = OpenSample(Of frmViewStyles)(explorer, "ViewStyles", New List(Of String))
            form.chkColors.Checked = True
            form.btnColor1.PerformClick()
            Application.DoEvents()
            Assert.Equal(Color.LightBlue.ToArgb(), Pixel(form.UltraGrid1, form.UltraGrid1.Width \ 2, form.UltraGrid1.Height - 10))
        Finally
            explorer.Dispose()
        End Try
    End Sub

    ' frmAppearances: after SelectedCellAppearance is double-clicked (and given red), a drag over the cells selects their block, drawn red.
    <Fact>
    Public Sub Appearances_DragOverCellsShowsTheSelectedCellAppearance()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances", New List(Of String))
            Dim node As TreeNode = Field(Of TreeNode)(form, "m_SelectedCellAppearanceNode")
            ' The double-click handler is called directly, with no position, so the real cursor is
            ' first placed over the node so that a lookup based on the cursor lands on it.
            Cursor.Position = form.tvwAppearances.PointToScreen(New Point(node.Bounds.X + 5, node.Bounds.Y + node.Bounds.Height \ 2))
            Invoke(form, "tvwAppearances_DoubleClick", form.tvwAppearances, EventArgs.Empty)
            ' Any picker windows the handler opened are closed; ToList copies OpenForms first,
            ' because closing a form changes that collection.
            For Each picker As frmAppearancePicker In Application.OpenForms.OfType(Of frmAppearancePicker)().ToList()
                picker.Close()
            Next
            DirectCast(node.Tag, Infragistics.Win.Appearance).BackColor = Color.Red
            Dim grid As UltraGrid = form.gridAppearances
            Dim fromCell As Rectangle = grid.Rows(1).Cells("FirstName").GetUIElement(Nothing, Nothing).Rect
            Dim toCell As Rectangle = grid.Rows(2).Cells("LastName").GetUIElement(Nothing, Nothing).Rect
            Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, fromCell.X + 5, fromCell.Y + 5, 0))
            Invoke(grid, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, toCell.X + 5, toCell.Y + 5, 0))
            Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, toCell.X + 5, toCell.Y + 5, 0))
            ' The drag from row 1's FirstName to row 2's LastName spans two rows and, as asserted,
            ' two columns, which gives 4 cells.
            Assert.Equal(4, grid.Selected.Cells.Count)
            Assert.Equal(Color.Red.ToArgb(), Pixel(grid, fromCell.X + 7, fromCell.Y + 7))
        Finally
            explorer.Dispose()
        End Try
    End Sub

End Class
