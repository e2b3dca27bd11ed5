' Presses the mouse on one all-day event in today's column and releases it over tomorrow's, then
' checks that the press selected that event and the drag moved it whole to the next day. The mouse
' handlers are protected members of Control, so the test calls them by reflection. It finds each
' column by probing DateTimeFromPoint after a Refresh, so the positions follow the view's actual
' layout rather than fixed offsets.
Imports DayViewAllDayEvents_VB
Imports Infragistics.Win.UltraWinSchedule
Imports Xunit

Public Class AllDayEventTests

    <Fact>
    Public Sub AnAllDayEvent_IsSelectedByAPress_AndDraggedToTheNextDay()
        Dim form As New Form1()
        Try
            form.Show()
            Dim view = form.dayView
            Dim info = view.CalendarInfo
            ' Two days are selected so that a tomorrow column exists to drag into.
            info.SelectedDateRanges.Add(DateTime.Today, DateTime.Today.AddDays(1))
            view.Refresh()
            ' The columns are found on the first slot row; "Event: 3 - Unassigned" is the third line under the 40 pixel headings (the owners' group headings over the day headers).
            Dim slotY = Enumerable.Range(0, view.Height).First(Function(y) view.DateTimeFromPoint(New Point(view.Width \ 2, y)).HasValue)
            ' The probe row is the first slot row, and +10 moves the press ten pixels past the
            ' column's first pixel so it lands inside the column rather than on its edge.
            Dim todayX = Enumerable.Range(0, view.Width).First(Function(x) view.DateTimeFromPoint(New Point(x, slotY)).HasValue) + 10
            Dim tomorrowX = Enumerable.Range(0, view.Width).First(Function(x) view.DateTimeFromPoint(New Point(x, slotY)).GetValueOrDefault().Date = DateTime.Today.AddDays(1)) + 10
            ' 40 + 2 * 18 + 9 = 85, which skips two 18-pixel lines and lands halfway down the
            ' third.
            Dim lineY = 40 + 2 * 18 + 9
            Dim mouse = Sub(name As String, x As Integer)
                            ' Each call sends a single left-button click at x and the fixed lineY,
                            ' straight to the view's handler, with no real input involved.
                            GetType(Control).GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(view, {New MouseEventArgs(MouseButtons.Left, 1, x, lineY, 0)})
                        End Sub
            Dim third = info.Appointments.Cast(Of Appointment)().First(Function(a) a.Subject = "Event: 3 - Unassigned")

            mouse("OnMouseDown", todayX)
            Assert.Same(third, info.SelectedAppointments.Cast(Of Appointment)().Single())
            mouse("OnMouseMove", tomorrowX)
            mouse("OnMouseUp", tomorrowX)

            ' The event keeps its one-day length: the start moves to tomorrow's midnight and the
            ' end to one second before the midnight after.
            Assert.Equal(DateTime.Today.AddDays(1), third.StartDateTime)
            Assert.Equal(DateTime.Today.AddDays(2).AddSeconds(-1), third.EndDateTime)
        Finally
            form.Close()
        End Try
    End Sub

End Class
