Imports DayViewAllDayEvents_VB
Imports Xunit

' "Scroll Buttons and Scroll Bars" shows the all-day area's scroll buttons beside its bar.
Public Class ScrollButtonsAndBarsTests

    <Fact>
    Public Sub ScrollButtonsAndScrollBars_TheDownButtonLeftOfTheBarMovesTheEventsALine()
        Dim form As New Form1()
        Try
            form.Show()
            form.UltraComboEditor_Scrolling.SelectedIndex = 3
            form.dayView.Refresh()
            Dim bar = form.dayView.Controls.OfType(Of VScrollBar)().OrderBy(Function(b) b.Top).First() ' the all-day area's bar, above the slots' one
            Assert.True(bar.Visible)
            Dim press = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            press.Invoke(form.dayView, {New MouseEventArgs(MouseButtons.Left, 1, bar.Left - 8, bar.Bottom - 5, 0)})
            Assert.Equal(1, bar.Value)
            Assert.Equal(0, form.dayView.CalendarInfo.SelectedAppointments.Count)
        Finally
            form.Close()
        End Try
    End Sub

End Class
