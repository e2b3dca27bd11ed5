''' <summary>
''' Builds a Gantt chart holding one project with a small tree of tasks, and lets the option
''' controls on the form change both the task data and the chart's display settings while it runs.
''' The constructor only attaches handlers. The Load handler then applies the theme, fills the side
''' panel and the option controls, and builds the project before the tasks. The data toggles reach
''' specific tasks through the task fields that CreateTasks fills, calling an Add method when
''' checked and resetting the same tasks when unchecked. The display controls copy their value
''' straight onto TaskSettings, GridSettings or TimelineSettings, and the bar text combo also drives
''' four of the data checkboxes, so one choice can set off several Add or reset calls.
''' </summary>
Public Class GanttView

#Region "Data members"
    ''' <summary>
    ''' Looks up task names, owner names, tooltip texts and bar text labels by key;
    ''' cmbBarText_SelectionChanged compares the combo's visible text against some of these lookups,
    ''' so keys and combo texts must stay in step.
    ''' </summary>
    Private ReadOnly _rm As System.Resources.ResourceManager = My.Resources.Resources.ResourceManager
    Private _quarterlyProject As Infragistics.Win.UltraWinSchedule.Project
    ''' <summary>
    ''' CreateProject gives this key to the project, and the two top-level tasks pass it to
    ''' Tasks.Add to join that project; subtasks are added through their parent's Tasks collection
    ''' and do not pass it.
    ''' </summary>
    Private Const ProjectKey As String = "projkey1"
    ''' <summary>
    ''' Task references are kept after CreateTasks so the toggle handlers can change particular
    ''' tasks; they stay Nothing until the Load handler has run CreateTasks.
    ''' </summary>
    Private _requirementsTask As Infragistics.Win.UltraWinSchedule.Task
    Private _visualDesign As Infragistics.Win.UltraWinSchedule.Task
    Private _budgetTask As Infragistics.Win.UltraWinSchedule.Task
    Private _teamTask As Infragistics.Win.UltraWinSchedule.Task
    Private _redesign As Infragistics.Win.UltraWinSchedule.Task
    Private _mockUp As Infragistics.Win.UltraWinSchedule.Task
    Private _meetEngineer As Infragistics.Win.UltraWinSchedule.Task
    Private _specReview As Infragistics.Win.UltraWinSchedule.Task
#End Region ' Data members

#Region "Constructor"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Me.Load, AddressOf Form1Load
        ' Because the handlers are attached here, before Load, the value assignments in
        ' InitializeSampleControls can raise them and push those starting values into the chart.
        AddHandler chkResources.CheckedChanged, AddressOf chkResources_CheckedChanged
        AddHandler chkDependences.CheckedChanged, AddressOf chkDependences_CheckedChanged
        AddHandler chkConstraint.CheckedChanged, AddressOf chkConstraint_CheckedChanged
        AddHandler chkPercentComplete.CheckedChanged, AddressOf chkPercentComplete_CheckedChanged
        AddHandler chkDeadline.CheckedChanged, AddressOf chkDeadline_CheckedChanged
        AddHandler chkMilestone.CheckedChanged, AddressOf chkMilestone_CheckedChanged
        AddHandler chkExpandCollapseTasks.CheckedChanged, AddressOf chkExpandCollapseTasks_CheckedChanged
        AddHandler chkDisableDeadling.CheckedChanged, AddressOf chkDisableDeadling_CheckedChanged
        AddHandler chkDisableDuration.CheckedChanged, AddressOf chkDisableDuration_CheckedChanged
        AddHandler chkDisablePercentComplete.CheckedChanged, AddressOf chkDisablePercentComplete_CheckedChanged
        AddHandler chkStartDateTime.CheckedChanged, AddressOf chkStartDateTime_CheckedChanged
        AddHandler chkDisableAllTasks.CheckedChanged, AddressOf chkDisableAllTasks_CheckedChanged
        AddHandler ucpSelectionOverlayColor.ValueChanged, AddressOf ucpSelectionOverlayColor_ColorChanged
        AddHandler chkHeaderTextInterval.CheckedChanged, AddressOf chkHeaderTextInterval_CheckedChanged
        AddHandler utbSelectionOverlayBorder.ValueChanged, AddressOf utbSelectionOverlayBorder_ValueChanged
        AddHandler chkDisableColumnMoving.CheckedChanged, AddressOf chkDisableColumnMoving_CheckedChanged
        AddHandler cmbRowSelectorStyle.SelectionChanged, AddressOf cmbRowSelectorStyle_SelectionChanged
        AddHandler cmbTaskDragOptions.SelectionChanged, AddressOf cmbTaskDragOptions_SelectionChanged
        AddHandler utbBarHeight.ValueChanged, AddressOf utbBarHeight_ValueChanged
        AddHandler utbPercentComplete.ValueChanged, AddressOf utbPercentComplete_ValueChanged
        AddHandler cmbBarText.SelectionChanged, AddressOf cmbBarText_SelectionChanged
        AddHandler cmbHeaderTextFormat.SelectionChanged, AddressOf cmbHeaderTextFormat_SelectionChanged
        AddHandler cmbFormatStyle.SelectionChanged, AddressOf cmbFormatStyle_SelectionChanged
        AddHandler utbColumnWidth.ValueChanged, AddressOf utbColumnWidth_ValueChanged
    End Sub

#End Region ' Constructor

#Region "Form Loading"
    Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)

        ' The shared style library is loaded only when the theme stream is found; otherwise the
        ' form keeps its default look, and Using disposes the stream in both cases.
        Using stream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            If stream IsNot Nothing Then
                Win.AppStyling.StyleManager.Load(stream)
            End If
        End Using

        ' Order matters: the option controls are set up first, and CreateProject must run before
        ' CreateTasks because the top-level tasks are added with ProjectKey, which CreateProject
        ' assigns to the new project.
        InitializeForm()

        InitializeSampleControls()
        CreateProject()
        CreateTasks()
        ' This expands the tree through the chart's CalendarInfo, which CreateProject assigned.
        chkExpandCollapseTasks.Checked = True

    End Sub
#End Region ' Form Loading

#Region "CheckedChange Event Handlers"

    ''' <summary>
    ''' Checking creates four owners and assigns each to one task; unchecking clears the calendar's
    ''' whole Owners collection rather than each task's Resources, so any other owner would be
    ''' removed as well.
    ''' </summary>
    Private Sub chkResources_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If chkResources.Checked Then
            AddResources()
        Else
            ultraGanttView1.CalendarInfo.Owners.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Unchecking clears the two tasks that AddDependencies adds to, which together hold all three
    ''' dependencies this form creates.
    ''' </summary>
    Private Sub chkDependences_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If chkDependences.Checked Then
            AddDependencies()
        Else
            _teamTask.Dependencies.Clear()
            _mockUp.Dependencies.Clear()
        End If
    End Sub

    Private Sub chkConstraint_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If chkConstraint.Checked Then
            AddConstraints()
        Else
            ' Unchecking returns the tasks to the unconstrained default.
            _budgetTask.Constraint = Win.UltraWinSchedule.TaskConstraint.AsSoonAsPossible
            _meetEngineer.Constraint = Win.UltraWinSchedule.TaskConstraint.AsSoonAsPossible
        End If
    End Sub

    ''' <summary>
    ''' Unchecking resets to 0 exactly the three tasks that AddPercentComplete sets to 85, 60 and
    ''' 35.
    ''' </summary>
    Private Sub chkPercentComplete_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If chkPercentComplete.Checked Then
            AddPercentComplete()
        Else
            _budgetTask.PercentComplete = 0
            _teamTask.PercentComplete = 0
            _redesign.PercentComplete = 0
        End If
    End Sub

    ''' <summary>
    ''' DateTime.MinValue serves as the cleared deadline here, undoing the dates that AddDeadline
    ''' sets 5 and 7 days from today.
    ''' </summary>
    Private Sub chkDeadline_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If chkDeadline.Checked Then
            AddDeadline()
        Else
            _redesign.Deadline = DateTime.MinValue
            _specReview.Deadline = DateTime.MinValue
        End If
    End Sub

    ''' <summary>
    ''' Only the team and redesign tasks are touched, matching the two that AddMilestone marks.
    ''' </summary>
    Private Sub chkMilestone_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If chkMilestone.Checked Then
            AddMilestone()
        Else
            _teamTask.Milestone = False
            _redesign.Milestone = False
        End If
    End Sub

    ''' <summary>
    ''' Acts on the whole task tree at once, so checking opens every parent task and unchecking
    ''' folds every one.
    ''' </summary>
    Private Sub chkExpandCollapseTasks_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If chkExpandCollapseTasks.Checked Then
            ultraGanttView1.CalendarInfo.Tasks.ExpandAll()
        Else
            ultraGanttView1.CalendarInfo.Tasks.CollapseAll()
        End If
    End Sub

    ''' <summary>
    ''' These checkboxes mean "disable", so the state is inverted: checked gives DefaultableBoolean
    ''' False, unchecked gives True rather than Default, and the same pattern applies to the next
    ''' three handlers.
    ''' </summary>
    Private Sub chkDisableDeadling_CheckedChanged(ByVal Sender As Object, ByVal e As EventArgs)
        ultraGanttView1.TaskSettings.AllowEditDeadline = If(chkDisableDeadling.Checked, Infragistics.Win.DefaultableBoolean.[False], Infragistics.Win.DefaultableBoolean.[True])
    End Sub

    Private Sub chkDisableDuration_CheckedChanged(ByVal Sender As Object, ByVal e As EventArgs)
        ultraGanttView1.TaskSettings.AllowEditDuration = If(chkDisableDuration.Checked, Infragistics.Win.DefaultableBoolean.[False], Infragistics.Win.DefaultableBoolean.[True])
    End Sub

    Private Sub chkDisablePercentComplete_CheckedChanged(ByVal Sender As Object, ByVal e As EventArgs)
        ultraGanttView1.TaskSettings.AllowEditPercentComplete = If(chkDisablePercentComplete.Checked, Infragistics.Win.DefaultableBoolean.[False], Infragistics.Win.DefaultableBoolean.[True])
    End Sub

    Private Sub chkStartDateTime_CheckedChanged(ByVal Sender As Object, ByVal e As EventArgs)
        ultraGanttView1.TaskSettings.AllowEditStartDateTime = If(chkStartDateTime.Checked, Infragistics.Win.DefaultableBoolean.[False], Infragistics.Win.DefaultableBoolean.[True])
    End Sub

    ''' <summary>
    ''' Enabled is a separate switch from the four per-field edit settings above, and each checkbox
    ''' keeps its own setting.
    ''' </summary>
    Private Sub chkDisableAllTasks_CheckedChanged(ByVal Sender As Object, ByVal e As EventArgs)
        ultraGanttView1.TaskSettings.Enabled = If(chkDisableAllTasks.Checked, Infragistics.Win.DefaultableBoolean.[False], Infragistics.Win.DefaultableBoolean.[True])
    End Sub

    Private Sub ucpSelectionOverlayColor_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Entry 0 of cmbSelectionOverlay sends the picked color to the selection border and any
        ' later entry sends it to the overlay fill; with fewer than two entries the color is
        ' ignored. For example, index 1 sets SelectionOverlayColor.
        If cmbSelectionOverlay.Items.Count >= 2 AndAlso cmbSelectionOverlay.SelectedIndex = 0 Then
            ultraGanttView1.GridSettings.SelectionOverlayBorderColor = ucpSelectionOverlayColor.Color
        ElseIf cmbSelectionOverlay.Items.Count >= 2 Then
            ultraGanttView1.GridSettings.SelectionOverlayColor = ucpSelectionOverlayColor.Color
        End If
    End Sub
    Private Sub chkHeaderTextInterval_CheckedChanged(ByVal Sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' InitializeSampleControls limits this trackbar to 0 through 8, which bounds the border
    ''' thickness.
    ''' </summary>
    Private Sub utbSelectionOverlayBorder_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim utb As Infragistics.Win.UltraWinEditors.UltraTrackBar = CType(sender, Infragistics.Win.UltraWinEditors.UltraTrackBar)
        ultraGanttView1.GridSettings.SelectionOverlayBorderThickness = utb.Value
    End Sub

    ''' <summary>
    ''' The checkbox means "disable column moving", hence the Not.
    ''' </summary>
    Private Sub chkDisableColumnMoving_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim chkbx As Infragistics.Win.UltraWinEditors.UltraCheckEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor)
        ultraGanttView1.GridSettings.AllowColumnMoving = Not chkbx.Checked
    End Sub

    Private Sub cmbRowSelectorStyle_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim cmbx As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' The list comes from Enum.GetValues of this type, and the position is cast straight to
        ' the enum, relying on its values matching list positions, unlike the drag options combo
        ' below.
        ultraGanttView1.GridSettings.RowSelectorHeaderStyle = CType(cmbx.SelectedIndex, Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle)
    End Sub

    Private Sub cmbTaskDragOptions_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim cmbx As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' The selected item's enum value is used, because this flags enum's values do not match
        ' list positions.
        ultraGanttView1.TimelineSettings.AllowedDragActions = CType(cmbx.Value, Infragistics.Win.UltraWinSchedule.BarDragActions)
    End Sub

    Private Sub utbBarHeight_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim utb As Infragistics.Win.UltraWinEditors.UltraTrackBar = CType(sender, Infragistics.Win.UltraWinEditors.UltraTrackBar)
        ' InitializeSampleControls sets the range to 6 through 15 and the start to 10.
        ultraGanttView1.TimelineSettings.BarSettings.BarHeight = utb.Value
    End Sub

    Private Sub utbPercentComplete_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim utb As Infragistics.Win.UltraWinEditors.UltraTrackBar = CType(sender, Infragistics.Win.UltraWinEditors.UltraTrackBar)
        ' InitializeSampleControls sets the range to 2 through 12 and the start to 5.
        ultraGanttView1.TimelineSettings.BarSettings.PercentCompleteBarHeight = utb.Value
    End Sub

    Private Sub cmbBarText_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim cmbx As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' Besides choosing the right-hand bar text by list position, this checks the one data
        ' checkbox whose resource label equals the chosen text and unchecks the other three. For
        ' example, the Deadline entry checks chkDeadline and clears chkResources,
        ' chkPercentComplete and chkConstraint, and each raises its handler only if its state
        ' actually changes.
        ultraGanttView1.TimelineSettings.BarSettings.BarTextRight = CType(cmbx.SelectedIndex, Infragistics.Win.UltraWinSchedule.TaskUI.BarTextField)
        chkResources.Checked = CBool(cmbx.Text = _rm.GetString("ResourceNames"))
        chkPercentComplete.Checked = CBool(cmbx.Text = _rm.GetString("PercentComplete"))
        chkConstraint.Checked = CBool(cmbx.Text = _rm.GetString("ConstraintDateTime"))
        chkDeadline.Checked = CBool(cmbx.Text = _rm.GetString("Deadline"))
    End Sub

    Private Sub cmbHeaderTextFormat_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim cmb As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' Acts only when the timeline has exactly one additional interval and uses the combo's
        ' text as that interval's format string; with none or several, the choice is ignored.
        If ultraGanttView1.TimelineSettings.AdditionalIntervals.Count = 1 Then
            ultraGanttView1.TimelineSettings.AdditionalIntervals(0).HeaderTextFormat = cmb.Text
        End If
    End Sub

    Private Sub cmbFormatStyle_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim cmb As Infragistics.Win.UltraWinEditors.UltraComboEditor = CType(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor)
        ' Uses the same single-interval guard as the header format, casting the list position to
        ' the format style enum.
        If ultraGanttView1.TimelineSettings.AdditionalIntervals.Count = 1 Then
            ultraGanttView1.TimelineSettings.AdditionalIntervals(0).HeaderTextFormatStyle = CType(cmb.SelectedIndex, Infragistics.Win.UltraWinSchedule.TimelineViewHeaderTextFormatStyle)
        End If
    End Sub

    Private Sub utbColumnWidth_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim utb As Infragistics.Win.UltraWinEditors.UltraTrackBar = CType(sender, Infragistics.Win.UltraWinEditors.UltraTrackBar)
        ' Convert.ToInt32 turns the trackbar value into an integer width; the range of 35 through
        ' 315 comes from InitializeSampleControls.
        ultraGanttView1.TimelineSettings.ColumnWidth = Convert.ToInt32(utb.Value)
    End Sub
#End Region ' CheckedChange Event Handlers

#Region "Initialized Form "
    ''' <summary>
    ''' Fills the form caption and the sample info panel from resources and loads splitter images.
    ''' It touches no chart data, so it can run before the project exists.
    ''' </summary>
    Public Sub InitializeForm()
        ' Add Title
        Me.UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
        System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
        ' Set Sample Description
        sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
        ' Set Code Viewer's file path
        sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
        sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
        ' Set Code Viewer's Sample Title
        sampleInfo.SampleTitle = My.Resources.Resources.CodeViewerTitle
        ultraTabControl1.DrawFilter = New RemoveFocusRectangle
    End Sub
#End Region ' Initialized Form 

#Region "Initialized SampleControls "
    ''' <summary>
    ''' Gives each option control its list or range and a starting value; since the handlers are
    ''' already attached, these assignments can also set the matching chart properties through them.
    ''' </summary>
    Private Sub InitializeSampleControls()
        ' Index 0 points the color picker at the selection border first.
        cmbSelectionOverlay.SelectedIndex = 0
        With cmbRowSelectorStyle
            .DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle))
            .Value = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.Default
        End With
        With cmbTaskDragOptions
            .DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinSchedule.BarDragActions))
            ' Starts with all drag actions allowed, chosen by value because list positions do not
            ' match this flags enum.
            .Value = Infragistics.Win.UltraWinSchedule.BarDragActions.All
        End With

        With utbBarHeight
            .MinValue = 6
            .MaxValue = 15
        End With

        With cmbBarText
            .DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinSchedule.TaskUI.BarTextField))
            ' Starts at the None field, which is the value the cascade in
            ' cmbBarText_SelectionChanged first sees.
            .Value = Infragistics.Win.UltraWinSchedule.TaskUI.BarTextField.None
        End With

        With utbPercentComplete
            .MinValue = 2
            .MaxValue = 12
        End With

        With cmbFormatStyle
            .DataSource = [Enum].GetValues(GetType(Infragistics.Win.UltraWinSchedule.TimelineViewHeaderTextFormatStyle))
            .Value = Infragistics.Win.UltraWinSchedule.TimelineViewHeaderTextFormatStyle.Default
        End With

        cmbRowSelectorStyle.SelectedIndex = 0
        utbSelectionOverlayBorder.MinValue = 0
        utbSelectionOverlayBorder.MaxValue = 8
        ucpSelectionOverlayColor.Value = 0
        utbBarHeight.Value = 10
        utbPercentComplete.Value = 5
        chkHeaderTextInterval.Checked = True
        chkHeaderTextInterval.Checked = True
        ' The entry at index 3 is the starting header format, and it reaches the timeline only
        ' under the single-interval guard in its handler.
        cmbHeaderTextFormat.SelectedIndex = 3
        utbColumnWidth.MinValue = 35
        utbColumnWidth.MaxValue = 315

        ' These five columns show the fields the toggles change, so each change appears in the
        ' grid as well as on the bars.
        ultraGanttView1.GridSettings.ColumnSettings.Item(Win.UltraWinSchedule.TaskField.PercentComplete).Visible = Win.DefaultableBoolean.True
        ultraGanttView1.GridSettings.ColumnSettings.Item(Win.UltraWinSchedule.TaskField.Constraint).Visible = Win.DefaultableBoolean.True
        ultraGanttView1.GridSettings.ColumnSettings.Item(Win.UltraWinSchedule.TaskField.Deadline).Visible = Win.DefaultableBoolean.True
        ultraGanttView1.GridSettings.ColumnSettings.Item(Win.UltraWinSchedule.TaskField.Milestone).Visible = Win.DefaultableBoolean.True
        ultraGanttView1.GridSettings.ColumnSettings.Item(Win.UltraWinSchedule.TaskField.Dependencies).Visible = Win.DefaultableBoolean.True

        ' Add super tooltips
        Dim ultraToolTipInfo1 As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        ' Each tooltip uses its own UltraToolTipInfo with resource text and is attached to one
        ' option control.
        ultraToolTipInfo1.ToolTipText = _rm.GetString("PercentBarHeightToolTip")
        ultraToolTipInfo1.Enabled = Win.DefaultableBoolean.True
        ultraToolTipManager1.SetUltraToolTip(Me.utbBarHeight, ultraToolTipInfo1)

        Dim ultraToolTipInfo2 As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        ultraToolTipInfo2.ToolTipText = _rm.GetString("AllowedDragOptionToolTip")
        ultraToolTipInfo2.Enabled = Win.DefaultableBoolean.True
        ultraToolTipManager1.SetUltraToolTip(Me.cmbTaskDragOptions, ultraToolTipInfo2)

        Dim ultraToolTipInfo3 As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        ultraToolTipInfo3.ToolTipText = _rm.GetString("BarTextRightToolTip")
        ultraToolTipInfo3.Enabled = Win.DefaultableBoolean.True
        ultraToolTipManager1.SetUltraToolTip(Me.cmbBarText, ultraToolTipInfo3)
    End Sub
#End Region '  Initialized SampleControls 

#Region "Static Content Methods "
    ''' <summary>
    ''' Adds one project starting today, keys it with ProjectKey, binds the chart to the calendar
    ''' and then shows the project at index 1 of its Projects collection.
    ''' </summary>
    Private Sub CreateProject()
        _quarterlyProject = ultraCalendarInfo1.Projects.Add("QuartlerlyProject", System.DateTime.Today)
        _quarterlyProject.Key = ProjectKey
        ultraGanttView1.CalendarInfo = ultraCalendarInfo1
        ultraGanttView1.Project = ultraGanttView1.CalendarInfo.Projects(1)
    End Sub

    ''' <summary>
    ''' Builds a three-level tree: two top-level tasks joined to the project, each with two
    ''' subtasks, and two more under mock-up. Offsets and lengths are in days from today; for
    ''' example, team starts on day 3 and runs 2 days, ending on day 5 inside the requirements
    ''' task's 6 days.
    ''' </summary>
    Private Sub CreateTasks()
        _requirementsTask = ultraCalendarInfo1.Tasks.Add(System.DateTime.Today, TimeSpan.FromDays(6), _rm.GetString("RequirementsTaskName"), ProjectKey)
        _budgetTask = _requirementsTask.Tasks.Add(System.DateTime.Today, TimeSpan.FromDays(2), _rm.GetString("BudgetTaskName"))
        _teamTask = _requirementsTask.Tasks.Add(System.DateTime.Today.AddDays(3), TimeSpan.FromDays(2), _rm.GetString("TeamTaskName"))
        _visualDesign = ultraCalendarInfo1.Tasks.Add(System.DateTime.Today, TimeSpan.FromDays(8), _rm.GetString("VisualDesignTaskName"), ProjectKey)
        _redesign = _visualDesign.Tasks.Add(System.DateTime.Today, TimeSpan.FromDays(3), _rm.GetString("RedesignWebsiteTaskName"))
        _mockUp = _visualDesign.Tasks.Add(System.DateTime.Today.AddDays(3), TimeSpan.FromDays(3), _rm.GetString("MockUpTaskName"))
        _meetEngineer = _mockUp.Tasks.Add(System.DateTime.Today.AddDays(3), TimeSpan.FromDays(1), _rm.GetString("MeetEngTaskName"))
        _specReview = _mockUp.Tasks.Add(System.DateTime.Today.AddDays(4), TimeSpan.FromDays(1), _rm.GetString("SpecReviewTaskName"))
    End Sub

    ''' <summary>
    ''' Each call adds a new owner to the calendar under a fixed key and makes it the resource of
    ''' one task, so four of the eight tasks get an owner.
    ''' </summary>
    Private Sub AddResources()
        Dim budgetOwner2 As Win.UltraWinSchedule.Owner = ultraCalendarInfo1.Owners.Add("budgetOwner", _rm.GetString("Philips"))
        _budgetTask.Resources.Add(budgetOwner2)
        Dim teamTaskOwner As Win.UltraWinSchedule.Owner = ultraCalendarInfo1.Owners.Add("teamTaskOwner", _rm.GetString("Mathew"))
        _teamTask.Resources.Add(teamTaskOwner)
        Dim redisgnOwner As Win.UltraWinSchedule.Owner = ultraCalendarInfo1.Owners.Add("redisgnOwner", _rm.GetString("Maria"))
        _redesign.Resources.Add(redisgnOwner)
        Dim MeetEngOwner As Win.UltraWinSchedule.Owner = ultraCalendarInfo1.Owners.Add("MeetEngOwner", _rm.GetString("Robert"))
        _meetEngineer.Resources.Add(MeetEngOwner)
    End Sub

    Private Sub AddDependencies()
        ' Remove any dependencies on these tasks so as not to create conflict between toggle types
        _teamTask.Dependencies.Clear()
        _mockUp.Dependencies.Clear()

        ' With the dates from CreateTasks, budget ends on day 2 before team starts on day 3, while
        ' mock-up starts on day 3 before team ends on day 5 and ends on day 6 after redesign ends
        ' on day 3.
        _teamTask.Dependencies.Add(_budgetTask, Win.UltraWinSchedule.TaskDependencyType.FinishToStart)     'Team finish to budget
        _mockUp.Dependencies.Add(_teamTask, Win.UltraWinSchedule.TaskDependencyType.FinishToStart)         'MockUp start to team finish
        _mockUp.Dependencies.Add(_redesign, Win.UltraWinSchedule.TaskDependencyType.FinishToFinish)   ' MockUp finish to finish with redesign
    End Sub

    Private Sub AddConstraints()
        ' Only these two tasks get a constraint, matching the two that the unchecked branch resets
        ' to AsSoonAsPossible.
        _budgetTask.Constraint = Win.UltraWinSchedule.TaskConstraint.StartNoLaterThan
        _meetEngineer.Constraint = Win.UltraWinSchedule.TaskConstraint.StartNoLaterThan
    End Sub

    Private Sub AddPercentComplete()
        _budgetTask.PercentComplete = 85
        _teamTask.PercentComplete = 60
        _redesign.PercentComplete = 35
    End Sub

    Private Sub AddDeadline()
        ' Redesign runs from day 0 to day 3, so its deadline on day 5 falls two days after it
        ' ends; spec review ends on day 5, two days before its deadline on day 7.
        _redesign.Deadline = System.DateTime.Today.AddDays(5)
        _specReview.Deadline = System.DateTime.Today.AddDays(7)
    End Sub

    Private Sub AddMilestone()
        ' Both tasks keep their dates and durations; only the Milestone flag changes, and the
        ' unchecked branch resets these same two.
        _teamTask.Milestone = True
        _redesign.Milestone = True
    End Sub

#End Region '  Static Content Methods 

End Class
