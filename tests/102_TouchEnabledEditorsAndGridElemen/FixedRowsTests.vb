' Pins a grid row through its row selector's fixed-row button and checks that the row takes the
' first row's place.
Imports System.Drawing
Imports System.Reflection
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports TouchEnabledEditorsAndGridElements.VB
Imports Xunit

Public Class FixedRowsTests

    ' With the fixed row indicator set to Button, a row selector's pin button fixes its row, which then shows first.
    <Fact>
    Public Sub FixedRowIndicatorButton_PinsARowOnTop()
        Using form As New TouchForm()
            form.Show()
            ' The grid is on the second tab.
            Dim tabs = DirectCast(form.Controls.Find("ultraTabControl1", True).Single(), Infragistics.Win.UltraWinTabControl.UltraTabControl)
            tabs.SelectedTab = tabs.Tabs(1)
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            DirectCast(form.Controls.Find("ultraComboEditor_FixedRowIndicator", True).Single(), UltraComboEditor).SelectedIndex = 2
            Assert.Equal(FixedRowIndicator.Button, grid.DisplayLayout.Override.FixedRowIndicator)
            ' Refresh makes the grid build its UI elements, so the row and selector rectangles
            ' read below exist.
            grid.Refresh()
            ' The first row's top is taken before pinning as the place a fixed row should then
            ' take.
            Dim firstTop As Integer = grid.DisplayLayout.UIElement.GetDescendant(GetType(RowUIElement), grid.Rows(0)).Rect.Top
            Dim selector As Rectangle = grid.DisplayLayout.UIElement.GetDescendant(GetType(RowSelectorUIElement), grid.Rows(3)).Rect
            ' The press goes 8 px left of the selector's right edge, halfway down, where the pin
            ' button is expected.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {New MouseEventArgs(MouseButtons.Left, 1, selector.Right - 8, selector.Top + selector.Height \ 2, 0)})
            Assert.True(grid.Rows.FixedRows.Contains(grid.Rows(3)))
            ' A second Refresh lays out the rows again after pinning, so the fourth row's new
            ' rectangle is read.
            grid.Refresh()
            Assert.Equal(firstTop, grid.DisplayLayout.UIElement.GetDescendant(GetType(RowUIElement), grid.Rows(3)).Rect.Top)
        End Using
    End Sub

End Class
