Imports Infragistics.Win.UltraWinEditors
Imports SpinWrap_VB
Imports Xunit

' Issue 149: the calendar combo holds a date with its time of day (the form starts it at Date.Now); with the Max date set to the
' next day, one spin up shows that day and the next spin wraps to the minimum.
Public Class Issue149CalendarComboSpinTests

    <Fact>
    Public Sub SpinUpFromADateWithItsTime_ReachesANextDayMaximum_ThenWraps()
        Using form As New FormSpinWrap()
            form.Show()
            DirectCast(form.Controls.Find("calendarComboMax", True).Single(), UltraDateTimeEditor).Value = New Date(2030, 3, 11)
            Dim combo = form.ultraCalendarCombo1
            combo.Value = New Date(2030, 3, 10, 14, 30, 0)
            Dim upArrow = combo.Controls.Cast(Of Control)().Single()
            Dim press = upArrow.GetType().GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            press.Invoke(upArrow, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 1, 0)})
            Assert.Equal(New Date(2030, 3, 11), CDate(combo.Value).Date)
            press.Invoke(upArrow, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 5, 1, 0)})
            Assert.Equal(New Date(2000, 6, 1), CDate(combo.Value))
        End Using
    End Sub

End Class
