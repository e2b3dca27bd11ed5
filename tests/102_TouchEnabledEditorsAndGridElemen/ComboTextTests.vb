' Types a computer name into the touch form's combo by calling its protected key handlers, and
' checks the resulting text, selected row and value.
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid
Imports TouchEnabledEditorsAndGridElements.VB
Imports Xunit

' The combo bound to the computers with no display or value member: it shows and matches their first column.
Public Class ComboTextTests

    <Fact>
    Public Sub Combo_ShowsItsPromptAndTheTypedComputer()
        Using form As New TouchForm()
            form.Show()
            Dim combo = DirectCast(form.Controls.Find("ultraCombo", True).Single(), UltraCombo)
            Assert.Equal("Select Item", combo.Text)
            Dim onKeyDown = GetType(UltraCombo).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic)
            Dim onKeyPress = GetType(UltraCombo).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
            ' Ctrl+A first selects the prompt text, so the typed characters replace it rather than
            ' being appended.
            onKeyDown.Invoke(combo, {New KeyEventArgs(Keys.Control Or Keys.A)})
            For Each c As Char In "Acer"
                onKeyPress.Invoke(combo, {New KeyPressEventArgs(c)})
            Next
            Assert.Equal("Acer", combo.Text)
            ' The row at index 5 is the one that matches "Acer", and the combo's value is that
            ' row's data item.
            Assert.Same(combo.Rows(5), combo.SelectedRow)
            Assert.Equal("Acer", DirectCast(combo.Value, TestDataItem).Computer)
        End Using
    End Sub

End Class
