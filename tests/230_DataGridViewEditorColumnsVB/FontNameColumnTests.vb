' Checks the font name column. A click near the right of row 0's cell must open a ComboBox listing
' exactly the distinct names of installed font families. The last name, once picked, is stored,
' and text naming no font leaves that value in place.
Imports System.Reflection
Imports DataGridView_Editor_Columns_VB
Imports Xunit

Public Class FontNameColumnTests

    ' A click on a font name cell's button drops down the machine's font names and the name picked fills the cell; a typed name that is no font is refused.
    <Fact>
    Public Sub FontNameCellsButton_ListsTheFonts_APickFillsTheCell_AndABadNameIsRefused()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("dataGridView1", True).Single(), DataGridView)
            Dim cell = grid.Rows(0).Cells("UltraFontNameEditorColumn")
            Dim r = grid.GetCellDisplayRectangle(cell.ColumnIndex, 0, False)
            Dim press = New MouseEventArgs(MouseButtons.Left, 1, r.Right - 6, r.Y + r.Height \ 2, 0)
            For Each name In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, New Object() {press})
            Next
            Dim combo = Assert.IsAssignableFrom(Of ComboBox)(grid.EditingControl)
            Assert.True(combo.DroppedDown)
            ' Duplicate family names are dropped, and the combo's items must match this list in
            ' the same order.
            Dim fonts = FontFamily.Families.Select(Function(f) f.Name).Distinct().ToArray()
            Assert.Equal(fonts, combo.Items.Cast(Of String)().ToArray())
            combo.SelectedIndex = fonts.Length - 1
            combo.DroppedDown = False
            Assert.True(grid.EndEdit())
            Assert.Equal(fonts.Last(), cell.Value)

            Assert.True(grid.BeginEdit(True))
            ' Setting Text directly stands in for typing; the edit still ends, but the last font
            ' picked remains the value.
            DirectCast(grid.EditingControl, ComboBox).Text = "NotAFont"
            Assert.True(grid.EndEdit())
            Assert.Equal(fonts.Last(), cell.Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
