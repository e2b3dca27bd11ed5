' Raises the calendar's protected mouse double-click by reflection and catches the appointment it
' passes to BeforeDisplayAppointmentDialog, setting Cancel so no modal dialog opens and the test
' can inspect what would have been edited.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

' A double click on an empty day of the month view opens a new all-day appointment of that day.
Partial Public Class MainTests

    <Fact>
    Public Sub DoubleClickOnAnEmptyDay_OpensANewAllDayAppointmentOfThatDay()
        Dim day = CellPoint(2, 3)
        Dim asked As Appointment = Nothing
        AddHandler Calendar.CalendarInfo.BeforeDisplayAppointmentDialog, Sub(s, e)
                                                                             asked = e.Appointment
                                                                             e.Cancel = True
                                                                         End Sub
        GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Calendar, New Object() {New MouseEventArgs(MouseButtons.Left, 2, day.X, day.Y, 0)})

        Assert.Equal(DateAt(2, 3), asked.StartDateTime)
        ' The all-day appointment ends exactly one day after its start.
        Assert.Equal(DateAt(2, 3).AddDays(1), asked.EndDateTime)
        Assert.True(asked.AllDayEvent)
    End Sub

End Class
