Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports SamplesExplorer
Imports Xunit

' The grid-wide (Override) looks that frmAppearances' tree edits are drawn, at once.
Public Class OverrideAppearancesTests

    ' frmAppearances: a colour given in the picker that a double-click on ActiveCellAppearance, RowSelectorAppearance, RowAlternateAppearance
    ' or ActiveRowAppearance opens redraws the grid, the active cell (out of edit mode), the row selectors, every second row and the active row in it.
    <Fact>
    Public Sub Appearances_TreeLooksDrawAtOnce()
        Dim explorer As frmMain = NewExplorer()
        Try
            Dim form As frmAppearances = OpenSample(Of frmAppearances)(explorer, "Appearances", New List(Of String))
            Dim grid As UltraGrid = form.gridAppearances
            grid.Refresh()
            ' A click on Bob's first name makes it the active cell (in edit mode), which it stays after leaving edit mode.
            Dim cell As Rectangle = grid.Rows(1).Cells("FirstName").GetUIElement(Nothing, Nothing).Rect
            Invoke(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0))
            Invoke(grid, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0))
            grid.PerformAction(UltraGridAction.ExitEditMode)
            Assert.Same(grid.Rows(1).Cells("FirstName"), grid.ActiveCell)
            Dim redrawn As Boolean = False
            AddHandler grid.Invalidated, Sub(s, e) redrawn = True
            Dim pick = Sub(nodeName As String, color As Color, at As Rectangle)
                           Dim node As TreeNode = Field(Of TreeNode)(form, nodeName)
                           Cursor.Position = form.tvwAppearances.PointToScreen(New Point(node.Bounds.X + 5, node.Bounds.Y + node.Bounds.Height \ 2))
                           Invoke(form, "tvwAppearances_DoubleClick", form.tvwAppearances, EventArgs.Empty)
                           redrawn = False
                           DirectCast(FormsATests.OpenPicker().propertyGrid.SelectedObject, Infragistics.Win.Appearance).BackColor = color
                           Assert.True(redrawn, nodeName)
                           Assert.Equal(color.ToArgb(), ViewStylesAndAppearancesTests.Pixel(grid, at.Right - 10, at.Y + at.Height \ 2))
                       End Sub
            pick("m_ActiveCellAppearanceNode", Color.Yellow, cell)
            Dim selector As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(RowSelectorUIElement), grid.Rows(2)).Rect
            pick("m_RowSelectorAppearanceNode", Color.Red, selector)
            pick("m_AltRowAppearanceNode", Color.LightYellow, grid.Rows(3).Cells("LastName").GetUIElement(Nothing, Nothing).Rect)
            pick("m_ActiveRowAppearanceNode", Color.Plum, grid.Rows(1).Cells("LastName").GetUIElement(Nothing, Nothing).Rect)
            Assert.Equal(Color.Yellow.ToArgb(), ViewStylesAndAppearancesTests.Pixel(grid, cell.Right - 10, cell.Y + cell.Height \ 2))
        Finally
            FormsATests.ClosePickers()
            explorer.Dispose()
        End Try
    End Sub

End Class
