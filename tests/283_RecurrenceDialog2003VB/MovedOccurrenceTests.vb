' Checks that dragging one occurrence of a recurring appointment in the single-month view moves it
' to the target day. FirstLine turns a date into a client point by hit testing. Mouse replays the
' down, move and up steps through the control's protected handlers. The asserts then read the
' occurrence's start and what each cell's point now hits.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports RecurrenceDialog2003_VB
Imports Xunit

' An occurrence of a recurrence dragged to another day shows on that day.
Public Class MovedOccurrenceTests

    ' A point on the first activity line (under the date) of the day's cell.
    Private Shared Function FirstLine(view As UltraMonthViewSingle, day As Date) As Point
        ' Scanning every second pixel from the top left means the first hit lies within two pixels
        ' of the cell's top left corner. The offset below therefore stays in that cell only if the
        ' cell is more than about 10 pixels wide and 24 tall.
        For y = 0 To view.Height - 1 Step 2
            For x = 0 To view.Width - 1 Step 2
                Dim found = view.GetDayFromPoint(x, y)
                If found IsNot Nothing AndAlso found.Date = day Then Return New Point(x + 10, y + 24)
            Next
        Next
        Throw New InvalidOperationException("not shown: " & day.ToShortDateString())
    End Function

    Private Shared Sub Mouse(view As Control, handler As String, p As Point)
        ' Invoke dispatches virtually, so the view's own override runs as it would for a real left
        ' press.
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(view, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
    End Sub

    <Fact>
    Public Sub DraggingTheMondayOccurrenceToTuesday_ShowsItOnTuesday()
        Dim form As New frmMain()
        Try
            form.Show()
            form.ultraTabControl1.SelectedTab = form.ultraTabControl1.Tabs(2)
            Dim root = form.ultraCalendarInfo1.Appointments.Add(New Date(2030, 12, 19, 9, 0, 0), New Date(2030, 12, 19, 9, 30, 0), "Standup")
            ' The root is a Thursday, so Monday and Thursday with four occurrences gives Thursday,
            ' the next Monday, Thursday and Monday. The Monday cell hit below holds the second
            ' occurrence.
            root.Recurrence = New AppointmentRecurrence() With {.PatternFrequency = RecurrencePatternFrequency.Weekly, .PatternDaysOfWeek = RecurrencePatternDaysOfWeek.Monday Or RecurrencePatternDaysOfWeek.Thursday,
                                                                .RangeLimit = RecurrenceRangeLimit.LimitByNumberOfOccurrences, .RangeMaxOccurrences = 4}
            form.ultraCalendarInfo1.ActivateDay(New Date(2030, 12, 19))
            Application.DoEvents()

            Dim view = form.ultraMonthViewSingle1
            Dim monday = FirstLine(view, New Date(2030, 12, 23)), tuesday = FirstLine(view, New Date(2030, 12, 24))
            Dim occurrence = view.GetAppointmentFromPoint(monday.X, monday.Y)
            Assert.Same(root, occurrence.RecurringAppointmentRoot)
            Mouse(view, "OnMouseDown", monday)
            Mouse(view, "OnMouseMove", tuesday)
            Mouse(view, "OnMouseUp", tuesday)

            Assert.Equal(New Date(2030, 12, 24, 9, 0, 0), occurrence.StartDateTime)
            Assert.Same(occurrence, view.GetAppointmentFromPoint(tuesday.X, tuesday.Y))
            Assert.Null(view.GetAppointmentFromPoint(monday.X, monday.Y))
        Finally
            form.Close()
        End Try
    End Sub

End Class
