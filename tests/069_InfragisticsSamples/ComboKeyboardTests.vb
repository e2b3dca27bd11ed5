Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinGrid
Imports Xunit

' The axis combos take the keyboard: in the open list, and typed into the closed DropDownList combo.
Public Class ComboKeyboardTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Scatter(form As BindingWcfData) As ScatterSeries
        Dim chart = DirectCast(GetType(BindingWcfData).GetField("DataChart", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraDataChart)
        Return DirectCast(chart.Series(0), ScatterSeries)
    End Function

    Private Shared Sub Raise(combo As UltraCombo, name As String, e As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(combo, New Object() {e})
    End Sub

    ' The arrow opens the X axis list; Down, Down and Enter pick the second row below Population and the series shows it.
    <Fact>
    Public Sub OpenList_DownDownEnter_PicksTheRowTwoBelow()
        Dim form As New BindingWcfData()
        Try
            form.Show()
            Dim combo = Find(Of UltraCombo)(form, "cmbDataAxisX")
            Dim start As Integer = combo.SelectedRow.Index
            Raise(combo, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, combo.Width - 5, 5, 0))
            Assert.True(combo.IsDroppedDown)
            Raise(combo, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Raise(combo, "OnKeyDown", New KeyEventArgs(Keys.Down))
            Raise(combo, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.False(combo.IsDroppedDown)
            Assert.Same(combo.Rows(start + 2), combo.SelectedRow)
            Assert.Equal(combo.Rows(start + 2).Cells("Key").Value, Scatter(form).XMemberPath)
        Finally
            form.Close()
        End Try
    End Sub

    ' Typing "Gdp" into the closed X axis combo (a DropDownList) picks the row whose text starts so.
    <Fact>
    Public Sub TypingIntoTheDropDownList_PicksTheRowStartingSo()
        Dim form As New BindingWcfData()
        Try
            form.Show()
            Dim combo = Find(Of UltraCombo)(form, "cmbDataAxisX")
            For Each c As Char In "Gdp"
                Raise(combo, "OnKeyPress", New KeyPressEventArgs(c))
            Next
            Assert.StartsWith("gdp", combo.Text.ToLowerInvariant())
            Assert.Equal(combo.Value, Scatter(form).XMemberPath)
        Finally
            form.Close()
        End Try
    End Sub

End Class
