' Drives the auto-complete form by calling the private key handlers through reflection instead of
' sending real keystrokes. Type passes each character to OnKeyPress, and KeyDown passes one key to
' OnKeyDown. The test first uses them on the grid and then on the cell's embedded ComboBox. After
' that it types into the two standalone combo controls in turn.
Imports System.Reflection
Imports AutoCompleteMode_VB
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' Down in a shown suggestion list puts the marked item's text in the box (the list stays open), so Tab keeps it:
' "ra", Down to Raspberry, Tab stores Raspberry in the grid; the UltraCombo and the combo editor show it likewise.
Public Class SuggestionArrowTests

    Private Shared Sub Type(control As Control, text As String)
        For Each c As Char In text
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {New KeyPressEventArgs(c)})
        Next
    End Sub

    Private Shared Sub KeyDown(control As Control, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {New KeyEventArgs(key)})
    End Sub

    <Fact>
    Public Sub DownToRaspberryThenTab_KeepsRaspberry()
        Dim form As New frmAutoCompleteMode()
        Try
            form.Show()
            Dim grid = DirectCast(form.Controls.Find("ultraGrid1", True).Single(), UltraGrid)
            grid.Focus()
            grid.ActiveCell = grid.Rows.TemplateAddRow.Cells("Fruit")
            ' The first character goes to the grid, which puts the Fruit cell into edit mode and
            ' creates the ComboBox child that the next step looks up. Until then there is no
            ' ComboBox to find.
            Type(grid, "r")
            Dim cell = grid.Controls.OfType(Of ComboBox)().Single()
            Type(cell, "a")
            ' Down goes through the grid's ProcessCmdKey with an empty Message, so only the key
            ' value carries the press.
            Dim processCmdKey = GetType(UltraGrid).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance)
            processCmdKey.Invoke(grid, New Object() {New Message(), Keys.Down})
            processCmdKey.Invoke(grid, New Object() {New Message(), Keys.Down})
            Assert.Equal("Raspberry", cell.Text)
            Assert.True(form.Controls.OfType(Of ListBox)().Single().Visible)
            KeyDown(cell, Keys.Tab)
            ' The stored value is "R1", not the shown text "Raspberry", so the Fruit column keeps
            ' a data value behind each display text.
            Assert.Equal("R1", grid.Rows(0).Cells("Fruit").Value)

            For Each box As Control In {form.Controls.Find("ultraCombo1", True).Single(), form.Controls.Find("ultraComboEditor1", True).Single()}
                box.Focus()
                Type(box, "ra")
                KeyDown(box, Keys.Down)
                KeyDown(box, Keys.Down)
                Assert.Equal("Raspberry", box.Text)
            Next
        Finally
            form.Close()
        End Try
    End Sub

End Class
