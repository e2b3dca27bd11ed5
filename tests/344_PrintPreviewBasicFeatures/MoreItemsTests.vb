Imports System.Reflection
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
Imports PrintPreview_Basic_Features
Imports Xunit

Public Class MoreItemsTests

    ' A month-view day with more appointments than its cell shows has an indicator in its lower right corner; a click
    ' on it lists all the day's appointments, and choosing one that the cell left out opens its dialog.
    <Fact>
    Public Sub TheMoreItemsIndicator_ListsAndOpensTheDaysAppointments()
        Dim form As New CalendarMdiChild()
        Try
            form.Show()
            Dim tabs = CalendarMdiChildTests.Member(Of UltraTabControl)(form, "ultraTabControl1")
            tabs.SelectedTab = tabs.Tabs("Month")
            Dim info = CalendarMdiChildTests.Member(Of UltraCalendarInfo)(form, "ultraCalendarInfo1")
            Dim view = CalendarMdiChildTests.Member(Of UltraMonthViewSingle)(form, "ultraMonthViewSingle1")
            Dim day As New DateTime(2025, 3, 12)
            For i = 1 To 8
                info.Appointments.Add(day.AddHours(8 + i), day.AddHours(9 + i), "Item " & i)
            Next
            view.ScrollDayIntoView(day, True)
            Dim opened As Appointment = Nothing
            AddHandler info.BeforeDisplayAppointmentDialog, Sub(sender, e)
                                                                opened = e.Appointment
                                                                e.Cancel = True
                                                            End Sub
            ' The day cell's lower right corner: the last point over it.
            Dim corner As Point
            For x = 0 To view.Width - 1
                For y = 0 To view.Height - 1 Step 4
                    If day.Equals(view.GetDayFromPoint(x, y)?.Date) Then corner = New Point(x, y)
                Next
            Next
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(view, {New MouseEventArgs(MouseButtons.Left, 1, corner.X - 8, corner.Y - 4, 0)})
            Dim menu = CType(GetType(UltraMonthViewSingleBase).GetField("moreItemsMenu", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(view), ContextMenuStrip)
            Assert.Equal(8, menu.Items.Count)
            menu.Items(7).PerformClick()
            menu.Close()
            Assert.Equal("Item 8", opened.Subject)
        Finally
            form.Close()
        End Try
    End Sub

End Class
