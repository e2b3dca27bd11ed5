' Opens the UltraCombo's dropdown by invoking the protected OnMouseDown through reflection, then
' checks the list's header layout and that clicking a row fills the combo. The dropped list is
' taken to be the one visible UltraGrid among the form's direct controls that is not ultraGrid1.
Imports System.Reflection
Imports AutoCompleteMode_VB
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' The UltraCombo's arrow drops down the grid of its rows: the display and value columns under their headers.
Public Class ComboKeyboardTests

    <Fact>
    Public Sub TheArrow_DropsDownBothColumns_AndAClickOnARowPicksIt()
        Dim form As New frmAutoCompleteMode()
        Try
            form.Show()
            Application.DoEvents()
            Dim combo = DirectCast(form.Controls.Find("ultraCombo1", True).Single(), UltraCombo)
            ' A left press 5 pixels in from the right edge and 5 down from the top lands on the
            ' drop-down arrow.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(combo, New Object() {New MouseEventArgs(MouseButtons.Left, 1, combo.Width - 5, 5, 0)})
            Dim list = form.Controls.OfType(Of UltraGrid)().Single(Function(g) g.Visible AndAlso g IsNot form.Controls.Find("ultraGrid1", True).Single())
            Dim display = list.DisplayLayout.Bands(0).Columns("DisplayColumn").Header.GetUIElement().Rect
            Dim value = list.DisplayLayout.Bands(0).Columns("ValueColumn").Header.GetUIElement().Rect
            ' The value header must start at or after the display header's right edge and before
            ' the list's width ends, so both columns show side by side.
            Assert.True(value.Left >= display.Right AndAlso value.Left < list.Width)
            ' The second row's ValueColumn cell rectangle is read before the click, so the press
            ' lands 5 pixels right and 2 pixels down inside it.
            Dim cell = combo.Rows(1).Cells("ValueColumn").GetUIElement(Nothing, Nothing).Rect
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, New Object() {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 2, 0)})
            Assert.False(list.Visible)
            ' Picking the row must close the list and set Text from the row's display column and
            ' Value from its value column.
            Assert.Equal(combo.Rows(1).Cells("DisplayColumn").Value, combo.Text)
            Assert.Equal(combo.Rows(1).Cells("ValueColumn").Value, combo.Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
