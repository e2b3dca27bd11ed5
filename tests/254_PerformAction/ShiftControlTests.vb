' Makes two clicks in a row on the form's Perform button, a shifted NextDay and then a NextWeek
' with control. Each click starts from the active day and the selection the one before it left.
Imports Xunit
Imports PerformAction

' PerformAction's shift flag selects from the old day to the new one, its control flag adds the new day.
Public Class ShiftControlTests

    <Fact>
    Public Sub NextDay_WithShift_SelectsBothDays_WithControl_AddsTheNextDay()
        Dim form As New frmPerformAction()
        Try
            form.Show()
            Dim info = form.UltraCalendarInfo1
            ' Cleared so the counts below depend only on these two clicks.
            info.SelectedDateRanges.Clear()
            info.ActivateDay(New Date(2026, 12, 17))
            form.cboPerformAction.SelectedItem = "NextDay"
            form.chkSimulateShiftKey.Checked = True
            form.cmdPerform.PerformClick()
            Assert.Equal(New Date(2026, 12, 18), info.ActiveDay.Date)
            ' The old day, the 17th, and the new day, the 18th.
            Assert.Equal(2, info.SelectedDateRanges.SelectedDaysCount)
            form.chkSimulateShiftKey.Checked = False
            form.chkSimulateControlKey.Checked = True
            form.cboPerformAction.SelectedItem = "NextWeek"
            form.cmdPerform.PerformClick()
            ' With shift off and control on, NextWeek moves from the 18th to the 25th and adds
            ' that one day to the two already selected, giving three.
            Assert.Equal(3, info.SelectedDateRanges.SelectedDaysCount)
        Finally
            form.Close()
        End Try
    End Sub

End Class
