Imports Infragistics.Win.UltraWinSchedule
Imports Logical_Day_VB
Imports Xunit

' With the logical day from 20:00 to 04:00, an appointment at 00:00 on 12/21 belongs to 12/20's logical day in the week
' and month views too, as in the day view.
Public Class NightShiftViewsTests

    ' The appointment listed on the first activity line (under the date) of the day's cell.
    Private Shared Function FirstListed(view As UltraMonthViewSingleBase, day As Date) As Appointment
        For y = 0 To view.Height - 1 Step 2
            For x = 0 To view.Width - 1 Step 2
                Dim found = view.GetDayFromPoint(x, y)
                If found IsNot Nothing AndAlso found.Date = day Then Return view.GetAppointmentFromPoint(x + 10, y + 24)
            Next
        Next
        Throw New InvalidOperationException("not shown: " & day.ToShortDateString())
    End Function

    <Fact>
    Public Sub NightShiftAtMidnight_IsListedUnderTheDayBeforeInWeekAndMonthViews()
        Dim form As New frmMain()
        Try
            form.Show()
            form.cboLogicalDayOffset_Hours.Text = "20"
            Dim nightShift = form.ultraCalendarInfo1.Appointments.Add(New Date(2020, 12, 21, 0, 0, 0), New Date(2020, 12, 21, 1, 0, 0), "Night shift")
            form.ultraCalendarInfo1.ActivateDay(New Date(2020, 12, 20))

            For Each item In {form.mnuWeek, form.mnuMonth}
                item.PerformClick()
                Application.DoEvents()
                Dim view As UltraMonthViewSingleBase = If(item Is form.mnuWeek, CType(form.ultraWeekView1, UltraMonthViewSingleBase), form.ultraMonthViewSingle1)
                Assert.Same(nightShift, FirstListed(view, New Date(2020, 12, 20)))
                Assert.Null(FirstListed(view, New Date(2020, 12, 21)))
            Next
        Finally
            form.tmrCurrentTime.Stop()
            form.Close()
        End Try
    End Sub

End Class
