' Tests the form whose calendar uses the 2003 recurrence dialog, with xUnit. EditRecurrence opens
' an appointment's recurrence dialog through a non-public UltraCalendarInfo method. Because that
' dialog is modal, a timer polls every 50 ms for an open RecurrenceDialog2003, sets its controls
' and presses a button; the call returns once the dialog closes. Shown reads the appointments the
' views show through another non-public method, which is how the tests count occurrences.
Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports RecurrenceDialog2003_VB
Imports Xunit

Public Class FrmMainTests

    ' Presses the appointment dialog's Recurrence button; when the 2003 dialog shows, sets its
    ' controls and presses the named button.
    Private Shared Sub EditRecurrence(form As frmMain, appointment As Appointment, setControls As Action(Of Form), button As String)
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' Ticks that fire before the dialog opens find nothing and wait
                                   ' for the next tick.
                                   Dim dialog = Application.OpenForms.OfType(Of RecurrenceDialog2003)().FirstOrDefault()
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   setControls(dialog)
                                   ' The button is looked up by control name at any depth; Single
                                   ' fails unless exactly one matches.
                                   DirectCast(dialog.Controls.Find(button, True).Single(), Button).PerformClick()
                               End Sub
        timer.Start()
        GetType(UltraCalendarInfo).GetMethod("DisplayAppointmentRecurrenceDialog", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.ultraCalendarInfo1, {appointment})
    End Sub

    Private Shared Function Find(Of T As Control)(dialog As Form, name As String) As T
        Return DirectCast(dialog.Controls.Find(name, True).Single(), T)
    End Function

    ' The appointments the calendar's views show from start to end.
    Private Shared Function Shown(form As frmMain, start As Date, [end] As Date) As List(Of Appointment)
        Return DirectCast(GetType(UltraCalendarInfo).GetMethod("GetShownAppointments", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.ultraCalendarInfo1, {start, [end]}), List(Of Appointment))
    End Function

    <Fact>
    Public Sub SavingAWeeklyRecurrence_ShowsAnOccurrenceOnEachChosenDay()
        Dim form As New frmMain()
        Try
            form.Show()
            ' The appointment runs from 9 to 10 today, so every occurrence must start at hour 9.
            Dim appointment = form.ultraCalendarInfo1.Appointments.Add(Date.Today.AddHours(9), Date.Today.AddHours(10), "Standup")
            EditRecurrence(form, appointment, Sub(d)
                                                  Find(Of RadioButton)(d, "weekly").Checked = True
                                                  For Each day In [Enum].GetNames(GetType(System.DayOfWeek))
                                                      ' Every weekday box is set, so only Tuesday and
                                                      ' Thursday end up checked whatever the defaults
                                                      ' were.
                                                      Find(Of CheckBox)(d, day).Checked = day = "Tuesday" OrElse day = "Thursday"
                                                  Next
                                                  Find(Of RadioButton)(d, "endBy").Checked = True
                                                  ' Ending 13 days on covers 14 days from today, which
                                                  ' holds exactly two of each weekday. Whatever today
                                                  ' is, that gives two Tuesdays and two Thursdays:
                                                  ' four occurrences.
                                                  Find(Of DateTimePicker)(d, "rangeEnd").Value = Date.Today.AddDays(13)
                                              End Sub, "Save")
            ' The 30-day window is wider than the range, so the range end is what limits the
            ' count.
            Dim occurrences = Shown(form, Date.Today, Date.Today.AddDays(30))
            Assert.Equal(4, occurrences.Count)
            Assert.All(occurrences, Sub(o)
                                        Assert.Contains(o.StartDateTime.DayOfWeek, {System.DayOfWeek.Tuesday, System.DayOfWeek.Thursday})
                                        Assert.Equal(9, o.StartDateTime.Hour)
                                        Assert.Same(appointment, o.RecurringAppointmentRoot)
                                    End Sub)
            Assert.StartsWith("Occurs every Tuesday, Thursday", appointment.Recurrence.Description)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnOccurrence_EditsItsRootsPattern_CancelKeepsIt_AndRemoveTakesItAway()
        Dim form As New frmMain()
        Try
            form.Show()
            Dim root = form.ultraCalendarInfo1.Appointments.Add(Date.Today.AddHours(9), Date.Today.AddHours(10), "Standup")
            root.Recurrence = New AppointmentRecurrence() With {.PatternFrequency = RecurrencePatternFrequency.Daily}
            ' With a daily pattern, the window from tomorrow to the day after must hold exactly
            ' one occurrence, or Single throws.
            Dim occurrence = Shown(form, Date.Today.AddDays(1), Date.Today.AddDays(2)).Single()

            ' The dialog opened from an occurrence shows the root's daily pattern. Switching to
            ' weekly and then pressing Cancel must leave the root unchanged.
            EditRecurrence(form, occurrence, Sub(d)
                                                 Assert.True(Find(Of RadioButton)(d, "daily").Checked)
                                                 Find(Of RadioButton)(d, "weekly").Checked = True
                                             End Sub, "Cancel")
            Assert.Equal(RecurrencePatternFrequency.Daily, root.Recurrence.PatternFrequency)

            EditRecurrence(form, root, Sub(d)
                                       End Sub, "RemoveRecurrence")
            Assert.Null(root.Recurrence)
            ' With the recurrence gone, the root itself is the only appointment shown in the week.
            Assert.Equal({root}, Shown(form, Date.Today, Date.Today.AddDays(7)))
        Finally
            form.Close()
        End Try
    End Sub

End Class
