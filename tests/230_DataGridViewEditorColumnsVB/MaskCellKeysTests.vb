Imports DataGridView_Editor_Columns_VB
Imports Xunit

Public Class MaskCellKeysTests

    ' F2 on a mask cell gives its masked edit the focus, so the keys typed at once edit it:
    ' a letter is refused, digits fill the mask nnn.nn and the amount is stored.
    <Fact>
    Public Sub MaskCell_EditedByF2_TakesTheKeysTypedAtOnce()
        Dim form As New Form1()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("dataGridView1", True).Single(), DataGridView)
            Dim cell = grid.Rows(1).Cells("UltraMaskEditorColumn")
            grid.Focus()
            grid.CurrentCell = cell
            DateTimeColumnTests.Raise(grid, "OnKeyDown", New KeyEventArgs(Keys.F2))
            Dim editor = grid.EditingControl
            Assert.NotNull(editor)
            Assert.True(editor.Focused)
            For Each c As Char In "a123.45"
                DateTimeColumnTests.Raise(editor, "OnKeyPress", New KeyPressEventArgs(c))
            Next
            Assert.Equal("123.45", editor.Text)
            Assert.True(grid.EndEdit())
            Assert.Equal(123.45D, cell.Value)
        Finally
            form.Close()
        End Try
    End Sub

End Class
