' Opens the form's calculator drop-down with a simulated press 3 pixels inside its right edge,
' then reads the dropped calculator from a non-public field. It clicks the calculator's buttons by
' caption, and each lookup fails unless exactly one button matches. All input goes through Raise,
' so the controls' own protected handlers run.
Imports System.Reflection
Imports Infragistics.Win.UltraWinEditors.UltraWinCalc
Imports Office2010_Styling_properties
Imports Xunit

Public Class CalculatorBackspaceTests

    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' Picks the overload whose single parameter type is the argument's runtime type.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub DroppedCalculator_ShowsTheDesignersBackspace_WhichTakesBackTheLastDigit()
        Using form As New Form1()
            form.Show()
            Dim editor = form.UltraCalculatorDropDown1
            Raise(editor, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, editor.ClientSize.Width - 3, 5, 0))
            Dim calculator = DirectCast(GetType(UltraCalculatorDropDown).GetField("calculator", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(editor), UltraCalculator)
            Dim key = Function(caption As String) calculator.Controls.OfType(Of Button)().Single(Function(b) b.Text = caption)
            Dim backspace = key("Backspace")
            Assert.True(calculator.ClientRectangle.Contains(backspace.Bounds))
            ' C empties the display first, and Backspace then takes back the 3, so 1, 2 and 4
            ' remain.
            For Each caption In {"C", "1", "2", "3", "Backspace", "4"}
                Raise(key(caption), "OnClick", EventArgs.Empty)
            Next
            Assert.Equal("124", calculator.Text)
            ' The key the button's KeyCodeValue names (8, Backspace) does the same.
            Raise(calculator, "OnKeyDown", New KeyEventArgs(Keys.Back))
            Assert.Equal("12", calculator.Text)
        End Using
    End Sub
End Class
