' Checks that a logical day of 8 hours starting at 20:00 reshapes the day view's time slots.
Imports Logical_Day_VB
Imports Xunit

' The day view's time slots follow the calendar's logical day.
Public Class LogicalDaySlotsTests

    <Fact>
    Public Sub OffsetTwentyAndEightHours_GiveTheDayViewSlotsFrom20To04()
        Dim form As New frmMain()
        Try
            form.Show()
            form.cboLogicalDayOffset_Hours.Text = "20"
            form.cboLogicalDayDuration_Hours.Text = "8"
            Application.DoEvents()

            Dim slots = form.ultraDayView1.TimeSlots
            ' Sixteen slots over 8 hours are half an hour each. The last therefore starts at 20:00
            ' plus 15 × 30 minutes, which is 03:30.
            Assert.Equal(16, slots.Count)
            Assert.Equal(New TimeSpan(20, 0, 0), slots(0).StartTime.TimeOfDay)
            Assert.Equal(New TimeSpan(3, 30, 0), slots(slots.Count - 1).StartTime.TimeOfDay)
        Finally
            form.tmrCurrentTime.Stop()
            form.Close()
        End Try
    End Sub

End Class
