' Checks that the month view lists a two-day appointment in the cell of each day it covers and not
' on the day after. It scans the view for each day's cell and hit-tests a point on that cell's
' first activity line. The form is shown, switched to the month view and pumped with DoEvents
' before the scan, so the cells are laid out.
Imports Infragistics.Win.UltraWinSchedule
Imports Logical_Day_VB
Imports Xunit

' An appointment over several days is listed on each day it covers in the month view.
Public Class MultiDayAppointmentTests

    ' A point on the first activity line (under the date) of the day's cell.
    Private Shared Function FirstLine(view As UltraMonthViewSingle, day As Date) As Point
        ' Scans in 2-pixel steps, row by row, so the first hit lies near the cell's top left
        ' corner; a day that is not on screen throws.
        For y = 0 To view.Height - 1 Step 2
            For x = 0 To view.Width - 1 Step 2
                Dim found = view.GetDayFromPoint(x, y)
                If found IsNot Nothing AndAlso found.Date = day Then Return New Point(x + 10, y + 24)
            Next
        Next
        Throw New InvalidOperationException("not shown: " & day.ToShortDateString())
    End Function

    <Fact>
    Public Sub AnAppointmentFrom9To17NextDay_IsListedOnBothDays()
        Dim form As New frmMain()
        Try
            form.Show()
            form.mnuMonth.PerformClick()
            Dim trip = form.ultraCalendarInfo1.Appointments.Add(New Date(2030, 12, 9, 9, 0, 0), New Date(2030, 12, 10, 17, 0, 0), "Trip")
            form.ultraCalendarInfo1.ActivateDay(New Date(2030, 12, 9))
            Application.DoEvents()

            Dim view = form.ultraMonthViewSingle1
            For Each day In {New Date(2030, 12, 9), New Date(2030, 12, 10)}
                Dim p = FirstLine(view, day)
                ' Assert.Same compares references, so both cells must hit the very appointment
                ' object that Add returned.
                Assert.Same(trip, view.GetAppointmentFromPoint(p.X, p.Y))
            Next
            Dim after = FirstLine(view, New Date(2030, 12, 11))
            Assert.Null(view.GetAppointmentFromPoint(after.X, after.Y))
        Finally
            form.tmrCurrentTime.Stop()
            form.Close()
        End Try
    End Sub

End Class
