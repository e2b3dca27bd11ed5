' Builds an eight-day selection with a shifted NextWeek, then makes one unshifted PreviousDay move
' and checks that only the new day stays selected. Each step is driven through the form's combo
' box, shift check box and Perform button.
Imports Xunit
Imports PerformAction

' A move without shift or control leaves the new day alone selected, also when it lies in the selection.
Public Class PlainMoveTests

    <Fact>
    Public Sub PreviousDay_WithoutShiftOrControl_SelectsTheNewDayAlone()
        Dim form As New frmPerformAction()
        Try
            form.Show()
            Dim info = form.UltraCalendarInfo1
            ' Clearing first makes the counts start from an empty selection rather than whatever
            ' the form selects at start.
            info.SelectedDateRanges.Clear()
            info.ActivateDay(New Date(2026, 12, 17))
            form.cboPerformAction.SelectedItem = "NextWeek"
            form.chkSimulateShiftKey.Checked = True
            form.cmdPerform.PerformClick()
            ' NextWeek with shift moves from the 17th to the 24th and selects the 17th through the
            ' 24th, which is eight days.
            Assert.Equal(8, info.SelectedDateRanges.SelectedDaysCount)
            form.chkSimulateShiftKey.Checked = False
            form.cboPerformAction.SelectedItem = "PreviousDay"
            form.cmdPerform.PerformClick()
            ' The 23rd lies inside that range, so the single-day count shows the range was
            ' replaced rather than kept.
            Assert.Equal(New Date(2026, 12, 23), info.ActiveDay.Date)
            Assert.Equal(1, info.SelectedDateRanges.SelectedDaysCount)
            Assert.Equal(New Date(2026, 12, 23), info.SelectedDateRanges(0).StartDate)
        Finally
            form.Close()
        End Try
    End Sub

End Class
