' These tests drive the GanttView sample form through its own editors and check that the
' UltraGanttView's tasks and settings follow each change. Run opens the form by type name, gives
' the test body both the form and the gantt control read from the private field ultraGanttView1,
' and closes the form whatever the outcome. Check sets a named check editor, and the assertions
' expect the form to react to that change. Some tests depend on the order of their steps, because
' a later step reads or reverses what an earlier one set.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinSchedule.TaskUI
Imports Xunit

Public Class GanttViewTests

    ''' <summary>
    ''' Every test goes through here, so each one starts from a newly created and shown form rather
    ''' than sharing state with another test.
    ''' </summary>
    Private Shared Sub Run(test As Action(Of Form, UltraGanttView))
        Dim form As Form = Shown("GanttView")
        Try
            ' Field finds the control by reflection under its own name, or with a leading
            ' underscore when it is a WithEvents field.
            test(form, Field(Of UltraGanttView)(form, "ultraGanttView1"))
        Finally
            ' Closing in Finally keeps a failed assertion from leaving the form open.
            form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Only Checked is set here; any effect on the gantt comes from the form's reaction to the
    ''' change, which the callers assert.
    ''' </summary>
    Private Shared Sub Check(form As Form, name As String, value As Boolean)
        Field(Of UltraCheckEditor)(form, name).Checked = value
    End Sub

    <Fact>
    Public Sub TaskCheckBoxes_AddAndRemoveTheirTaskData()
        Run(Sub(form, gantt)
                ' The tasks are reached by position: budget and team are the first and second
                ' subtasks of the first root task, and mockUp is the second subtask of the second
                ' root task.
                Dim budget As Task = gantt.CalendarInfo.Tasks(0).Tasks(0)
                Dim team As Task = gantt.CalendarInfo.Tasks(0).Tasks(1)
                Dim mockUp As Task = gantt.CalendarInfo.Tasks(1).Tasks(1)
                Check(form, "chkDependences", True)
                Assert.Equal(2, mockUp.Dependencies.Count)
                Check(form, "chkConstraint", True)
                Assert.Equal(TaskConstraint.StartNoLaterThan, budget.Constraint)
                Check(form, "chkPercentComplete", True)
                Assert.Equal(85.0F, budget.PercentComplete)
                Check(form, "chkMilestone", True)
                Assert.True(team.Milestone)
                Check(form, "chkDeadline", True)
                ' The deadline is read from mockUp's second subtask, and the expected value is
                ' seven days after Date.Today.
                Assert.Equal(Date.Today.AddDays(7), mockUp.Tasks(1).Deadline)

                ' The same boxes are cleared in the same order, and each value is expected to
                ' return: no dependencies, AsSoonAsPossible, 0, False and Date.MinValue.
                Check(form, "chkDependences", False)
                Assert.Equal(0, mockUp.Dependencies.Count)
                Check(form, "chkConstraint", False)
                Assert.Equal(TaskConstraint.AsSoonAsPossible, budget.Constraint)
                Check(form, "chkPercentComplete", False)
                Assert.Equal(0.0F, budget.PercentComplete)
                Check(form, "chkMilestone", False)
                Assert.False(team.Milestone)
                Check(form, "chkDeadline", False)
                Assert.Equal(Date.MinValue, mockUp.Tasks(1).Deadline)
            End Sub)
    End Sub

    <Fact>
    Public Sub ExpandAndDisableBoxes_SetTheTasks()
        Run(Sub(form, gantt)
                ' Clearing the box first means the later True assertion shows a real expand, not
                ' the task's starting state.
                Check(form, "chkExpandCollapseTasks", False)
                Assert.False(gantt.CalendarInfo.Tasks(1).Tasks(1).Expanded)
                Check(form, "chkExpandCollapseTasks", True)
                Assert.True(gantt.CalendarInfo.Tasks(1).Tasks(1).Expanded)
                ' All five boxes are checked before any assertion, so the test cannot tell which
                ' box set which property; chkDisableAllTasks is expected to drive
                ' TaskSettings.Enabled.
                Check(form, "chkDisableDeadling", True)
                Check(form, "chkDisableDuration", True)
                Check(form, "chkDisablePercentComplete", True)
                Check(form, "chkStartDateTime", True)
                Check(form, "chkDisableAllTasks", True)
                Assert.Equal(DefaultableBoolean.False, gantt.TaskSettings.AllowEditDeadline)
                Assert.Equal(DefaultableBoolean.False, gantt.TaskSettings.AllowEditDuration)
                Assert.Equal(DefaultableBoolean.False, gantt.TaskSettings.AllowEditPercentComplete)
                Assert.Equal(DefaultableBoolean.False, gantt.TaskSettings.AllowEditStartDateTime)
                Assert.Equal(DefaultableBoolean.False, gantt.TaskSettings.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub GridTab_SetsTheSelectionOverlayRowSelectorsAndColumnMoving()
        Run(Sub(form, gantt)
                Dim color As UltraColorPicker = Field(Of UltraColorPicker)(form, "ucpSelectionOverlayColor")
                ' While cmbSelectionOverlay is at its starting index, the picker is expected to
                ' set the border color.
                color.Color = Drawing.Color.Red
                Assert.Equal(Drawing.Color.Red, gantt.GridSettings.SelectionOverlayBorderColor)
                ' After index 1 is chosen, the same picker is expected to write
                ' SelectionOverlayColor instead, so the combo must change before the blue color is
                ' set.
                Field(Of UltraComboEditor)(form, "cmbSelectionOverlay").SelectedIndex = 1
                color.Color = Drawing.Color.Blue
                Assert.Equal(Drawing.Color.Blue, gantt.GridSettings.SelectionOverlayColor)
                Field(Of UltraTrackBar)(form, "utbSelectionOverlayBorder").Value = 4
                Assert.Equal(4, gantt.GridSettings.SelectionOverlayBorderThickness)
                Field(Of UltraComboEditor)(form, "cmbRowSelectorStyle").SelectedIndex = 2
                ' The combo index is cast straight to the enum, so index 2 is expected to match
                ' RowSelectorHeaderStyle value 2.
                Assert.Equal(CType(2, RowSelectorHeaderStyle), gantt.GridSettings.RowSelectorHeaderStyle)
                Check(form, "chkDisableColumnMoving", True)
                Assert.False(gantt.GridSettings.AllowColumnMoving)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChartTab_SetsTheBars_AndBarTextSyncsTheTaskBoxes()
        Run(Sub(form, gantt)
                Field(Of UltraTrackBar)(form, "utbBarHeight").Value = 13
                Field(Of UltraTrackBar)(form, "utbPercentComplete").Value = 8
                ' The index comes from the enum value, which assumes the combo lists BarTextField
                ' members in enum order.
                Field(Of UltraComboEditor)(form, "cmbBarText").SelectedIndex = CInt(BarTextField.ResourceNames)
                Assert.Equal(13, gantt.TimelineSettings.BarSettings.BarHeight)
                Assert.Equal(8, gantt.TimelineSettings.BarSettings.PercentCompleteBarHeight)
                Assert.Equal(BarTextField.ResourceNames, gantt.TimelineSettings.BarSettings.BarTextRight)
                ' Choosing ResourceNames is expected to check chkResources as well, and 4 calendar
                ' owners are expected to exist afterwards.
                Assert.True(Field(Of UltraCheckEditor)(form, "chkResources").Checked)
                Assert.Equal(4, gantt.CalendarInfo.Owners.Count)
                ' Moving the bar text to Deadline is expected to clear chkResources and check
                ' chkDeadline, so the task boxes follow the bar-text choice.
                Field(Of UltraComboEditor)(form, "cmbBarText").SelectedIndex = CInt(BarTextField.Deadline)
                Assert.False(Field(Of UltraCheckEditor)(form, "chkResources").Checked)
                Assert.True(Field(Of UltraCheckEditor)(form, "chkDeadline").Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub TimelineTab_SetsTheHeaderFormatAndTheColumnWidth()
        Run(Sub(form, gantt)
                ' Index 4 is expected to give the header format "MMM d" on the first additional
                ' interval, and index 2 of the style combo is expected to give style value 2.
                Field(Of UltraComboEditor)(form, "cmbHeaderTextFormat").SelectedIndex = 4
                Field(Of UltraComboEditor)(form, "cmbFormatStyle").SelectedIndex = 2
                Field(Of UltraTrackBar)(form, "utbColumnWidth").Value = 120
                Assert.Equal("MMM d", gantt.TimelineSettings.AdditionalIntervals(0).HeaderTextFormat)
                Assert.Equal(CType(2, TimelineViewHeaderTextFormatStyle), gantt.TimelineSettings.AdditionalIntervals(0).HeaderTextFormatStyle)
                Assert.Equal(120, gantt.TimelineSettings.ColumnWidth)
            End Sub)
    End Sub

End Class
