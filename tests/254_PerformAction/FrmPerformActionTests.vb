' Tests the PerformAction form, which runs schedule view actions chosen by name, lists the state
' flags that are set afterwards, and maps keys to actions. Perform selects an action and clicks
' the button, and States reads the refreshed list. Tests that hit a message box poll for it with a
' timer, because the click doesn't return while the box is open. Setting ControlType before Show
' switches every part of the form from the month view to the week view.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.MonthViewSingle
Imports Xunit
Imports PerformAction

Public Class FrmPerformActionTests

    ''' <summary>
    ''' Selects an action by its enum name and clicks Perform, which runs it on the visible view.
    ''' </summary>
    Private Shared Sub Perform(form As frmPerformAction, action As String)
        form.cboPerformAction.SelectedItem = action
        form.cmdPerform.PerformClick()
    End Sub

    ''' <summary>
    ''' Returns the state list as text, one entry for each state flag that is set.
    ''' </summary>
    Private Shared Function States(form As frmPerformAction) As String()
        Return form.lstCurrentState.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub Load_ShowsTheMonthView_AndListsItsActionsStatesAndKeys()
        Dim form As New frmPerformAction()
        Try
            form.Show()
            Assert.True(form.UltraMonthViewSingle1.Visible)
            Assert.False(form.UltraWeekView1.Visible)
            ' The action combo lists the view's action names in enum order. The required-state
            ' list holds the state enum values themselves.
            Assert.Equal([Enum].GetNames(GetType(UltraMonthViewSingleAction)), form.cboPerformAction.Items.Cast(Of String)().ToArray())
            Assert.Equal(0, form.cboActionToMap.SelectedIndex)
            Assert.Equal([Enum].GetValues(GetType(UltraMonthViewSingleState)).Cast(Of Object)().ToArray(), form.lstRequiredState.Items.Cast(Of Object)().ToArray())
            Assert.Equal([Enum].GetNames(GetType(Keys)).Length, form.cboKeys.Items.Count)
            Assert.Equal(ComboBoxStyle.DropDownList, form.cboKeys.DropDownStyle)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AKeyMappedToNextDay_MovesTheActiveDayWhenPressedInTheView()
        Dim form As New frmPerformAction()
        Try
            form.Show()
            Perform(form, "ActivateToday")
            ' Switches to the KeyMappings tab before filling in its controls.
            form.TabControl1.SelectedTab = form.KeyMappings
            form.cboKeys.SelectedItem = "Right"
            form.cboActionToMap.SelectedItem = "NextDay"
            form.cmdAddKeyMapping.PerformClick()
            ' OnKeyDown is protected, so reflection sends Right straight to the view.
            ' ActivateToday first gives the mapping an active day to move from.
            GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.UltraMonthViewSingle1, New Object() {New KeyEventArgs(Keys.Right)})
            Assert.Equal(Date.Today.AddDays(1), form.UltraCalendarInfo1.ActiveDay.Date)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Perform_RunsTheActionAndListsTheStateFlagsThatAreSet()
        Dim form As New frmPerformAction()
        Try
            form.Show()
            Perform(form, "ActivateToday")
            Assert.Equal(Date.Today, form.UltraCalendarInfo1.ActiveDay.Date)
            ' With today active, both ActiveDay and ActiveDayIsToday are listed. After NextWeek
            ' moves seven days on, only ActiveDay remains.
            Assert.Equal({"ActiveDay", "ActiveDayIsToday"}, States(form))
            Perform(form, "NextWeek")
            Assert.Equal(Date.Today.AddDays(7), form.UltraCalendarInfo1.ActiveDay.Date)
            Assert.Equal({"ActiveDay"}, States(form))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Perform_AnActionTheStateForbids_SaysSo_AndStillRefreshesTheState()
        Dim form As New frmPerformAction()
        Dim message As String = Nothing
        ' The forbidden action brings up a message box, and the click doesn't return while it is
        ' open. A timer polls every 200 ms, keeps the box's caption and closes it.
        Dim timer As New Timer() With {.Interval = 200}
        Try
            form.Show()
            AddHandler timer.Tick, Sub()
                                       Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                       If box IsNot Nothing Then
                                           timer.Stop()
                                           message = box.Text
                                           box.Close()
                                       End If
                                   End Sub
            timer.Start()
            ' Today is the active day at first: with none, the move needs one.
            form.UltraCalendarInfo1.ActiveDay = Nothing
            Perform(form, "NextDay")
            Assert.Equal("PerformAction", message)
            ' No day gets activated, and the state list is still refreshed: it is empty because no
            ' state flag is set.
            Assert.Null(form.UltraCalendarInfo1.ActiveDay)
            Assert.Empty(States(form))
        Finally
            timer.Dispose()
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AddKeyMapping_MapsTheKeyToTheActionWithTheSelectedStatesCombined()
        Dim form As New frmPerformAction()
        Try
            form.Show()
            form.TabControl1.SelectedTab = form.KeyMappings
            form.cboKeys.SelectedItem = "F5"
            form.cboActionToMap.SelectedItem = "PreviousWeek"
            ' The required states at positions 0 and 1 are combined into a single mask, expected
            ' to be 3. With nothing disallowed, the disallowed mask is 0.
            form.lstRequiredState.SetSelected(0, True)
            form.lstRequiredState.SetSelected(1, True)
            form.lstDisallowedState.ClearSelected()
            form.cmdAddKeyMapping.PerformClick()
            Dim mappings = form.UltraMonthViewSingle1.KeyActionMappings
            Assert.Equal(1, mappings.Count)
            Dim mapping = mappings(0)
            Assert.Equal(Keys.F5, mapping.KeyCode)
            Assert.Equal(UltraMonthViewSingleAction.PreviousWeek, mapping.ActionCode)
            Assert.Equal(3L, mapping.StateRequired)
            Assert.Equal(0L, mapping.StateDisallowed)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BackgroundPictureCheckBox_DrawsTheViewOverThePicture_AndClearsIt()
        Dim form As New frmPerformAction()
        Try
            form.Show()
            form.chkEnableAlphaBlending.Checked = True
            ' Checking the box turns on optimized alpha blending and sets a background image.
            ' Unchecking it disables blending and removes the image.
            Assert.Equal(AlphaBlendMode.Optimized, form.UltraMonthViewSingle1.AlphaBlendMode)
            Assert.NotNull(form.UltraMonthViewSingle1.Appearance.ImageBackground)
            form.chkEnableAlphaBlending.Checked = False
            Assert.Equal(AlphaBlendMode.Disabled, form.UltraMonthViewSingle1.AlphaBlendMode)
            Assert.Null(form.UltraMonthViewSingle1.Appearance.ImageBackground)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WeekViewType_ShowsTheWeekView_AndActsOnIt()
        ' ControlType is set in the initializer, before Show runs the load code, so the form
        ' starts with the week view and its action names.
        Dim form As New frmPerformAction() With {.ControlType = frmPerformAction.ControlTypeEnum.UltraWeekView}
        Try
            form.Show()
            Assert.True(form.UltraWeekView1.Visible)
            Assert.False(form.UltraMonthViewSingle1.Visible)
            Assert.Equal([Enum].GetNames(GetType(WeekView.UltraWeekViewAction)), form.cboPerformAction.Items.Cast(Of String)().ToArray())
            Perform(form, "ActivateToday")
            Assert.Equal({"ActiveDay", "ActiveDayIsToday"}, States(form))
            form.TabControl1.SelectedTab = form.KeyMappings
            form.cboKeys.SelectedItem = "Home"
            ' No action is picked here, so the mapping uses the action combo's current selection.
            form.cmdAddKeyMapping.PerformClick()
            Assert.Equal(1, form.UltraWeekView1.KeyActionMappings.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LeavingTheView_RefreshesTheStateList()
        Dim form As New frmPerformAction()
        Try
            form.Show()
            form.UltraCalendarInfo1.ActivateDay(Date.Today.AddDays(1))
            ' OnLeave is protected, so reflection raises the view's Leave. The refreshed list then
            ' shows only ActiveDay, since tomorrow is not today.
            GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form.UltraMonthViewSingle1, {EventArgs.Empty})
            Assert.Equal({"ActiveDay"}, States(form))
        Finally
            form.Close()
        End Try
    End Sub

End Class
