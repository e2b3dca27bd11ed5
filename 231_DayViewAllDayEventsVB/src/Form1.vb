' Sets up a day-view scheduling sample: on load it applies a style library, names the unassigned
' owner, adds a second owner, fills the all-day area with events and sets localized texts. Two
' editor handlers then apply the chosen scrolling mode and preferred maximum height of the all-day
' event area to the day view.
Imports Infragistics.Win.UltraWinSchedule

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load the style library and activate it for the application
        Dim sl As New GetStyleLibrary()
        Infragistics.Win.AppStyling.StyleManager.Load(sl.GetIsl())

        UltraCalendarInfo1.Owners.UnassignedOwner.Name = My.Resources.DayView_Unsigned_Owner ' Localized owner name
        UltraCalendarInfo1.Owners.Add(My.Resources.DayView_Other_Owner_1, My.Resources.DayView_Other_Owner_1) ' Localized owner name

        ' Owners are set up first, because events are created for each owner visible when this
        ' runs.
        AddAllDayEvents(15)

        UltraLabel_Sample_Description.Text = My.Resources.DayView_Sample_Description ' Localized text
        UltraGroupBox_Scrolling.Text = My.Resources.DayView_AllDayEventArea_Scrolling ' Localized group box title
        UltraGroupBox_PreferredMaxHeight.Text = My.Resources.DayView_AllDayEventArea_PreferredMaxHeight ' Localized group box title

    End Sub

    Private Sub AddAllDayEvents(ByVal count As Integer)
        Dim ci As UltraCalendarInfo = dayView.CalendarInfo
        ' Clearing first keeps repeated calls from stacking duplicate appointments.
        ci.Appointments.Clear()
        Dim today As DateTime = DateTime.Today
        ' Ends the event within today, e.g. today 00:00:00 to 23:59:59.
        Dim oneSecondBeforeNextMidnight As DateTime = DateTime.Today.AddDays(1).Subtract(TimeSpan.FromSeconds(1))
        For Each visibleOwner As Owner In dayView.CalendarInfo.VisibleOwners
            ' Creates count events per owner; with 15 and two visible owners, 30 appointments
            ' result.
            For i As Integer = 0 To count - 1
                Dim appt As New Appointment(today, oneSecondBeforeNextMidnight)

                appt.AllDayEvent = True
                appt.Subject = String.Format("{0}: {1} - {2}", My.Resources.DayView_Event, i + 1, visibleOwner.Name) ' Localized subject
                appt.Owner = visibleOwner

                ci.Appointments.Add(appt)
            Next
        Next
    End Sub

    Private Sub UltraComboEditor_Scrolling_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraComboEditor_Scrolling.ValueChanged
        Dim scrolling As Infragistics.Win.UltraWinEditors.UltraComboEditor = Me.UltraComboEditor_Scrolling
        If scrolling IsNot Nothing Then
            ' The combo's item order must match the enum's numeric values, since the selected
            ' index is cast directly.
            dayView.AllDayEventAreaScrolling = CType(scrolling.SelectedIndex, AllDayEventAreaScrolling)
        End If
    End Sub

    Private Sub UltraNumericEditor_PreferredMaxHeight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraNumericEditor_PreferredMaxHeight.ValueChanged
        ' Converts the editor's value to a whole number of pixels.
        dayView.AllDayEventAreaPreferredMaxHeight = Convert.ToInt32(Me.UltraNumericEditor_PreferredMaxHeight.Value)
    End Sub
End Class
