Imports System.Reflection
Imports Infragistics.Win.UltraWinSchedule
Imports RecurrenceDialog2003_VB
Imports Xunit

Public Class FrmMainTests

    ' Presses the appointment dialog's Recurrence button; when the 2003 dialog shows, types the
    ' pattern's text and presses the named button.
    Private Shared Function EditRecurrence(form As frmMain, appointment As Appointment, text As String, button As String) As String
        Dim shownText As String = Nothing
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of RecurrenceDialog2003)().FirstOrDefault()
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   Dim description = dialog.Controls.Find("description", True).Single()
                                   shownText = description.Text
                                   description.Text = text
                                   DirectCast(dialog.Controls.Find(button, True).Single(), Button).PerformClick()
                               End Sub
        timer.Start()
        GetType(UltraCalendarInfo).GetMethod("DisplayAppointmentRecurrenceDialog", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.ultraCalendarInfo1, {appointment})
        Return shownText
    End Function

    <Fact>
    Public Sub SavingARecurrence_MakesAPlainAppointmentRecur()
        Dim form As New frmMain()
        Try
            form.Show()
            Dim appointment = form.ultraCalendarInfo1.Appointments.Add(Date.Today.AddHours(9), Date.Today.AddHours(10), "Standup")
            EditRecurrence(form, appointment, "Every weekday", "Save")
            Assert.NotNull(appointment.Recurrence)
            Assert.Equal("Every weekday", appointment.Recurrence.Description)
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
            root.Recurrence = New AppointmentRecurrence() With {.Description = "Every day"}
            Dim occurrence As New Appointment(Date.Today.AddDays(1).AddHours(9), Date.Today.AddDays(1).AddHours(10)) With {.RecurringAppointmentRoot = root}

            Assert.Equal("Every day", EditRecurrence(form, occurrence, "Every week", "Cancel"))
            Assert.Equal("Every day", root.Recurrence.Description)

            EditRecurrence(form, root, "", "RemoveRecurrence")
            Assert.Null(root.Recurrence)
        Finally
            form.Close()
        End Try
    End Sub

End Class
