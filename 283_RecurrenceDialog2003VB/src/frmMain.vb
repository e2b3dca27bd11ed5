Imports Infragistics.Win.UltraWinSchedule

Partial Public Class frmMain

    Private Shared ReadOnly ALLOW_NO_END_DATE As Boolean = True

	<STAThread()> _
    Public Shared Sub Main()
		Application.Run(New frmMain())
	End Sub

	Public Sub New()
		Me.InitializeComponent()
	End Sub

    Private Sub ultraCalendarInfo1_BeforeDisplayAppointmentRecurrenceDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.DisplayAppointmentRecurrenceDialogEventArgs) Handles ultraCalendarInfo1.BeforeDisplayAppointmentRecurrenceDialog
        ' Cancelling stops the component's own recurrence dialog, so only RecurrenceDialog2003 is
        ' shown.
        e.Cancel = True

        Dim recurrence As AppointmentRecurrence = Nothing


        ' determine which recurrence object we are concerned with.
        ' if the appointment is a recurring appointment root, pick it up from the appointment.
        If e.Appointment.IsRecurringAppointmentRoot Then
            recurrence = e.Appointment.Recurrence

            ' if the appointment is part of a series, pick it up from the root
        ElseIf e.Appointment.RecurringAppointmentRoot IsNot Nothing Then
            ' You can pick recurrence info directly from the root
            recurrence = e.Appointment.RecurringAppointmentRoot.Recurrence

            ' if the appointment is not a recurring appointment
            ' just prepare a recurrence object for editing
        Else
            ' A plain appointment gets a new pattern seeded from its own times; nothing is set on
            ' it unless Save is chosen.
            recurrence = New AppointmentRecurrence()
            recurrence.InitializeFromAppointment(e.Appointment)
        End If

        ' decide whether to enable No End Date
        e.AllowNoEndDate = ALLOW_NO_END_DATE

        ' display the dialog
        Dim dlg As New RecurrenceDialog2003(e.Appointment, recurrence, e.AllowNoEndDate, e.IsExistingRecurrence, (recurrence.Variances.Count > 0))

        dlg.ShowDialog()

        ' if the user saved or removed the recurrence,
        ' start setting the new recurrence info on the calendar component

        If (dlg.Result = RecurrenceDialogResult.Save) Or (dlg.Result = RecurrenceDialogResult.RemoveRecurrence) Then
            ' Clearing first leaves the appointment non-recurring on RemoveRecurrence, and on Save
            ' replaces rather than merges the old pattern.
            ' An occurrence's pattern belongs to its series root.
            Dim target As Appointment = e.Appointment
            If Not target.IsRecurringAppointmentRoot AndAlso target.RecurringAppointmentRoot IsNot Nothing Then target = target.RecurringAppointmentRoot
            target.Recurrence = Nothing

            If dlg.Result = RecurrenceDialogResult.Save Then
                ' initialize appointment pattern from recurrence dialog 
                target.Recurrence = New AppointmentRecurrence()
                ' The dialog's pattern is copied into a new object instead of assigning
                ' dlg.Recurrence itself.
                target.Recurrence.InitializeFrom(dlg.Recurrence, False)
            End If

        End If

        dlg.Dispose()

    End Sub

End Class
