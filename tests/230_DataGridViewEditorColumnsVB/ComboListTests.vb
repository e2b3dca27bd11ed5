' Checks the combo editor column from click to stored value. The test sets row 0's cell to 0 and
' clicks 6 pixels in from the right edge of the cell, where the drop-down button sits. It raises
' the grid's protected mouse handlers in down, up, click order. It then expects a dropped-down
' ComboBox holding A to F, and picking index 3 must store 3.
Imports System.Reflection
Imports DataGridView_Editor_Columns_VB
Imports Xunit

Public Class ComboListTests

    ' A click on a combo editor cell's button drops down the column's list; the item picked fills the cell with its value.
    <Fact>
    Public Sub ComboCellsButton_OpensTheList_AndAPickFillsTheCell()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("dataGridView1", True).Single(), DataGridView)
            Dim cell = grid.Rows(0).Cells("UltraComboEditorColumn")
            cell.Value = 0
            Dim r = grid.GetCellDisplayRectangle(cell.ColumnIndex, 0, False)
            ' Integer division puts the press at the cell's vertical middle: for a row 22 pixels
            ' high it lands 11 pixels down.
            Dim press = New MouseEventArgs(MouseButtons.Left, 1, r.Right - 6, r.Y + r.Height \ 2, 0)
            For Each name In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {press})
            Next
            Dim combo = Assert.IsAssignableFrom(Of ComboBox)(grid.EditingControl)
            Assert.True(combo.DroppedDown)
            Assert.Equal({"A", "B", "C", "D", "E", "F"}, combo.Items.Cast(Of String)().ToArray())
            combo.SelectedIndex = 3
            combo.DroppedDown = False
            Assert.True(grid.EndEdit())
            ' The cell stores the item's value, 3, not its text D.
            Assert.Equal(3, cell.Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
