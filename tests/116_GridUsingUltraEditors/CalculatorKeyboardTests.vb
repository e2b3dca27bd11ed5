' Checks that after a calculation ended with Enter in one Ordered cell's calculator, the next
' Ordered cell's editor is focused and receives typed keys. The calculation is typed as key
' presses sent to the calculator's OnKeyPress by reflection. Its result, 4 * 3 = 12, must be
' committed to the first cell once another cell is clicked.
Imports System.Reflection
Imports GridUsingUltraEditors
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

Public Class CalculatorKeyboardTests

    ' A typed key reaches the focused control only while no tool strip holds the keyboard (Mono's message loop hands keys to one that does).
    Private Shared Function TakesTypedKeys(control As Control) As Boolean
        ' Both conditions must hold: focus alone is not enough while the non-public
        ' Application.KeyboardCapture is set.
        Return control.Focused AndAlso GetType(Application).GetProperty("KeyboardCapture", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing) Is Nothing
    End Function

    <Fact>
    Public Sub AfterACalculationEndedWithEnter_TheNextOrderedCellTakesTypedKeys()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim grid = Form1Tests.Find(Of UltraGrid)(form, "ultraGrid1")
            Form1Tests.ClickCell(grid, grid.Rows(1).Cells(6))
            Dim editor = grid.Controls.OfType(Of UltraCalculatorDropDown)().Single()
            GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor, {New KeyEventArgs(Keys.F4)})
            Dim calculator = DirectCast(GetType(UltraCalculatorDropDown).GetField("calculator", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(editor), UltraCalculator)
            ' Iterating the string yields each Char, and vbCr is the character the Enter key
            ' produces, so the calculation ends as if Enter were pressed.
            For Each key In "4*3" & vbCr
                GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(calculator, {New KeyPressEventArgs(key)})
            Next
            ' Lettuce's Ordered cell, next.
            Form1Tests.ClickCell(grid, grid.Rows(4).Cells(6))
            Assert.Equal(12D, CDec(grid.Rows(1).Cells(6).Value))
            Assert.True(TakesTypedKeys(grid.Controls.OfType(Of UltraCalculatorDropDown)().Single()))
        Finally
            form.Close()
        End Try
    End Sub
End Class
