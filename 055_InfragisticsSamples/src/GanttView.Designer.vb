<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GanttView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GanttView))
        Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.ultraGanttView1 = New Infragistics.Win.UltraWinGanttView.UltraGanttView()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblRowSelectorStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.lblChooseSelectionOverlay = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSelectionOverlayColor = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSelectionOverlayBorder = New Infragistics.Win.Misc.UltraLabel()
        Me.chkDisableColumnMoving = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.utbSelectionOverlayBorder = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.ucpSelectionOverlayColor = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.cmbRowSelectorStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbSelectionOverlay = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblBarText = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTaskDragOptions = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPercentComplete = New Infragistics.Win.Misc.UltraLabel()
        Me.utbPercentComplete = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblBarHeight = New Infragistics.Win.Misc.UltraLabel()
        Me.utbBarHeight = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.cmbBarText = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbTaskDragOptions = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkMilestone = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkExpandCollapseTasks = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.gbxDisableEditing = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chkStartDateTime = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkDisableAllTasks = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkDisablePercentComplete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkDisableDuration = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkDisableDeadling = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkDeadline = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkPercentComplete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkConstraint = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkDependences = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkResources = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkHeaderTextInterval = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblColumnWidth = New Infragistics.Win.Misc.UltraLabel()
        Me.utbColumnWidth = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblFormatStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbFormatStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblHeaderTextFormat = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbHeaderTextFormat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ultraMessageBoxManager1 = New Infragistics.Win.UltraMessageBox.UltraMessageBoxManager(Me.components)
        Me.ultraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        CType(Me.ultraGanttView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        Me.ultraTabPageControl1.SuspendLayout()
        CType(Me.chkDisableColumnMoving, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbSelectionOverlayBorder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucpSelectionOverlayColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRowSelectorStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSelectionOverlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl2.SuspendLayout()
        CType(Me.utbPercentComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbBarHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTaskDragOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl3.SuspendLayout()
        CType(Me.chkMilestone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExpandCollapseTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxDisableEditing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDisableEditing.SuspendLayout()
        CType(Me.chkStartDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisableAllTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisablePercentComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisableDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisableDeadling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDeadline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPercentComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConstraint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDependences, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabPageControl4.SuspendLayout()
        CType(Me.chkHeaderTextInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbColumnWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFormatStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbHeaderTextFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedTop
        Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Form1_UltraFormManager_Dock_Area_Left
        '
        Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
        Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
        '
        '_Form1_UltraFormManager_Dock_Area_Right
        '
        Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
        Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
        '
        '_Form1_UltraFormManager_Dock_Area_Top
        '
        Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
        Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
        '
        '_Form1_UltraFormManager_Dock_Area_Bottom
        '
        Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
        Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
        Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
        '
        'MainPanel
        '
        '
        'MainPanel.ClientArea
        '
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
        Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
        Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
        resources.ApplyResources(Me.MainPanel, "MainPanel")
        Me.MainPanel.Name = "MainPanel"
        '
        'PanelCenter
        '
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGanttView1)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 240
        '
        'PanelRight
        '
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.ultraTabControl1)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 80
        '
        'PanelTop
        '
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = Nothing
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'ultraGanttView1
        '
        resources.ApplyResources(Me.ultraGanttView1, "ultraGanttView1")
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Constraint").VisiblePosition = 6
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("ConstraintDateTime").VisiblePosition = 7
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Dependencies").VisiblePosition = 4
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Deadline").VisiblePosition = 8
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Duration").VisiblePosition = 1
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("EndDateTime").VisiblePosition = 3
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Milestone").VisiblePosition = 9
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Name").VisiblePosition = 0
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Notes").VisiblePosition = 10
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("PercentComplete").VisiblePosition = 11
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Resources").VisiblePosition = 5
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("StartDateTime").VisiblePosition = 2
        Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("RowNumber").VisiblePosition = 12
        Me.ultraGanttView1.Name = "ultraGanttView1"
        Me.ultraGanttView1.VerticalSplitterMinimumResizeWidth = 10
        '
        'ultraTabControl1
        '
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.[Transparent]
        Me.ultraTabControl1.Appearance = Appearance6
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl3)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl4)
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ultraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab1.Key = "Tasks"
        UltraTab1.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab1, "ultraTab3")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "GridView"
        UltraTab2.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab2, "ultraTab1")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.Key = "ChartView"
        UltraTab3.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab3, "ultraTab2")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.Key = "Timeline"
        UltraTab4.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab4, "ultraTab4")
        UltraTab4.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.ultraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.lblRowSelectorStyle)
        Me.ultraTabPageControl1.Controls.Add(Me.lblChooseSelectionOverlay)
        Me.ultraTabPageControl1.Controls.Add(Me.lblSelectionOverlayColor)
        Me.ultraTabPageControl1.Controls.Add(Me.lblSelectionOverlayBorder)
        Me.ultraTabPageControl1.Controls.Add(Me.chkDisableColumnMoving)
        Me.ultraTabPageControl1.Controls.Add(Me.utbSelectionOverlayBorder)
        Me.ultraTabPageControl1.Controls.Add(Me.ucpSelectionOverlayColor)
        Me.ultraTabPageControl1.Controls.Add(Me.cmbRowSelectorStyle)
        Me.ultraTabPageControl1.Controls.Add(Me.cmbSelectionOverlay)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        '
        'lblRowSelectorStyle
        '
        resources.ApplyResources(Me.lblRowSelectorStyle, "lblRowSelectorStyle")
        Me.lblRowSelectorStyle.Name = "lblRowSelectorStyle"
        '
        'lblChooseSelectionOverlay
        '
        resources.ApplyResources(Me.lblChooseSelectionOverlay, "lblChooseSelectionOverlay")
        Me.lblChooseSelectionOverlay.Name = "lblChooseSelectionOverlay"
        '
        'lblSelectionOverlayColor
        '
        resources.ApplyResources(Me.lblSelectionOverlayColor, "lblSelectionOverlayColor")
        Me.lblSelectionOverlayColor.Name = "lblSelectionOverlayColor"
        '
        'lblSelectionOverlayBorder
        '
        resources.ApplyResources(Me.lblSelectionOverlayBorder, "lblSelectionOverlayBorder")
        Me.lblSelectionOverlayBorder.Name = "lblSelectionOverlayBorder"
        '
        'chkDisableColumnMoving
        '
        resources.ApplyResources(Me.chkDisableColumnMoving, "chkDisableColumnMoving")
        Me.chkDisableColumnMoving.Name = "chkDisableColumnMoving"
        '
        'utbSelectionOverlayBorder
        '
        resources.ApplyResources(Me.utbSelectionOverlayBorder, "utbSelectionOverlayBorder")
        Me.utbSelectionOverlayBorder.Name = "utbSelectionOverlayBorder"
        '
        'ucpSelectionOverlayColor
        '
        resources.ApplyResources(Me.ucpSelectionOverlayColor, "ucpSelectionOverlayColor")
        Me.ucpSelectionOverlayColor.Name = "ucpSelectionOverlayColor"
        '
        'cmbRowSelectorStyle
        '
        resources.ApplyResources(Me.cmbRowSelectorStyle, "cmbRowSelectorStyle")
        Me.cmbRowSelectorStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbRowSelectorStyle.Name = "cmbRowSelectorStyle"
        '
        'cmbSelectionOverlay
        '
        resources.ApplyResources(Me.cmbSelectionOverlay, "cmbSelectionOverlay")
        Me.cmbSelectionOverlay.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "ValueListItem0"
        resources.ApplyResources(ValueListItem1, "valueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "ValueListItem1"
        resources.ApplyResources(ValueListItem2, "valueListItem2")
        ValueListItem2.ForceApplyResources = ""
        Me.cmbSelectionOverlay.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.cmbSelectionOverlay.Name = "cmbSelectionOverlay"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.lblBarText)
        Me.ultraTabPageControl2.Controls.Add(Me.lblTaskDragOptions)
        Me.ultraTabPageControl2.Controls.Add(Me.lblPercentComplete)
        Me.ultraTabPageControl2.Controls.Add(Me.utbPercentComplete)
        Me.ultraTabPageControl2.Controls.Add(Me.lblBarHeight)
        Me.ultraTabPageControl2.Controls.Add(Me.utbBarHeight)
        Me.ultraTabPageControl2.Controls.Add(Me.cmbBarText)
        Me.ultraTabPageControl2.Controls.Add(Me.cmbTaskDragOptions)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        '
        'lblBarText
        '
        resources.ApplyResources(Me.lblBarText, "lblBarText")
        Me.lblBarText.Name = "lblBarText"
        '
        'lblTaskDragOptions
        '
        resources.ApplyResources(Me.lblTaskDragOptions, "lblTaskDragOptions")
        Me.lblTaskDragOptions.Name = "lblTaskDragOptions"
        '
        'lblPercentComplete
        '
        resources.ApplyResources(Me.lblPercentComplete, "lblPercentComplete")
        Me.lblPercentComplete.Name = "lblPercentComplete"
        '
        'utbPercentComplete
        '
        resources.ApplyResources(Me.utbPercentComplete, "utbPercentComplete")
        Me.utbPercentComplete.Name = "utbPercentComplete"
        '
        'lblBarHeight
        '
        resources.ApplyResources(Me.lblBarHeight, "lblBarHeight")
        Me.lblBarHeight.Name = "lblBarHeight"
        '
        'utbBarHeight
        '
        resources.ApplyResources(Me.utbBarHeight, "utbBarHeight")
        Me.utbBarHeight.Name = "utbBarHeight"
        '
        'cmbBarText
        '
        resources.ApplyResources(Me.cmbBarText, "cmbBarText")
        Me.cmbBarText.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbBarText.Name = "cmbBarText"
        '
        'cmbTaskDragOptions
        '
        resources.ApplyResources(Me.cmbTaskDragOptions, "cmbTaskDragOptions")
        Me.cmbTaskDragOptions.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbTaskDragOptions.Name = "cmbTaskDragOptions"
        '
        'ultraTabPageControl3
        '
        Me.ultraTabPageControl3.Controls.Add(Me.chkMilestone)
        Me.ultraTabPageControl3.Controls.Add(Me.chkExpandCollapseTasks)
        Me.ultraTabPageControl3.Controls.Add(Me.gbxDisableEditing)
        Me.ultraTabPageControl3.Controls.Add(Me.chkDeadline)
        Me.ultraTabPageControl3.Controls.Add(Me.chkPercentComplete)
        Me.ultraTabPageControl3.Controls.Add(Me.chkConstraint)
        Me.ultraTabPageControl3.Controls.Add(Me.chkDependences)
        Me.ultraTabPageControl3.Controls.Add(Me.chkResources)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        '
        'chkMilestone
        '
        resources.ApplyResources(Me.chkMilestone, "chkMilestone")
        Me.chkMilestone.Name = "chkMilestone"
        '
        'chkExpandCollapseTasks
        '
        resources.ApplyResources(Me.chkExpandCollapseTasks, "chkExpandCollapseTasks")
        Me.chkExpandCollapseTasks.Name = "chkExpandCollapseTasks"
        '
        'gbxDisableEditing
        '
        resources.ApplyResources(Me.gbxDisableEditing, "gbxDisableEditing")
        Me.gbxDisableEditing.Controls.Add(Me.chkStartDateTime)
        Me.gbxDisableEditing.Controls.Add(Me.chkDisableAllTasks)
        Me.gbxDisableEditing.Controls.Add(Me.chkDisablePercentComplete)
        Me.gbxDisableEditing.Controls.Add(Me.chkDisableDuration)
        Me.gbxDisableEditing.Controls.Add(Me.chkDisableDeadling)
        Me.gbxDisableEditing.Name = "gbxDisableEditing"
        '
        'chkStartDateTime
        '
        resources.ApplyResources(Me.chkStartDateTime, "chkStartDateTime")
        Me.chkStartDateTime.Name = "chkStartDateTime"
        '
        'chkDisableAllTasks
        '
        resources.ApplyResources(Me.chkDisableAllTasks, "chkDisableAllTasks")
        Me.chkDisableAllTasks.Name = "chkDisableAllTasks"
        '
        'chkDisablePercentComplete
        '
        resources.ApplyResources(Me.chkDisablePercentComplete, "chkDisablePercentComplete")
        Me.chkDisablePercentComplete.Name = "chkDisablePercentComplete"
        '
        'chkDisableDuration
        '
        resources.ApplyResources(Me.chkDisableDuration, "chkDisableDuration")
        Me.chkDisableDuration.Name = "chkDisableDuration"
        '
        'chkDisableDeadling
        '
        resources.ApplyResources(Me.chkDisableDeadling, "chkDisableDeadling")
        Me.chkDisableDeadling.Name = "chkDisableDeadling"
        '
        'chkDeadline
        '
        resources.ApplyResources(Me.chkDeadline, "chkDeadline")
        Me.chkDeadline.Name = "chkDeadline"
        '
        'chkPercentComplete
        '
        resources.ApplyResources(Me.chkPercentComplete, "chkPercentComplete")
        Me.chkPercentComplete.Name = "chkPercentComplete"
        '
        'chkConstraint
        '
        resources.ApplyResources(Me.chkConstraint, "chkConstraint")
        Me.chkConstraint.Name = "chkConstraint"
        '
        'chkDependences
        '
        resources.ApplyResources(Me.chkDependences, "chkDependences")
        Me.chkDependences.Name = "chkDependences"
        '
        'chkResources
        '
        resources.ApplyResources(Me.chkResources, "chkResources")
        Me.chkResources.Name = "chkResources"
        '
        'ultraTabPageControl4
        '
        Me.ultraTabPageControl4.Controls.Add(Me.chkHeaderTextInterval)
        Me.ultraTabPageControl4.Controls.Add(Me.lblColumnWidth)
        Me.ultraTabPageControl4.Controls.Add(Me.utbColumnWidth)
        Me.ultraTabPageControl4.Controls.Add(Me.lblFormatStyle)
        Me.ultraTabPageControl4.Controls.Add(Me.cmbFormatStyle)
        Me.ultraTabPageControl4.Controls.Add(Me.lblHeaderTextFormat)
        Me.ultraTabPageControl4.Controls.Add(Me.cmbHeaderTextFormat)
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        '
        'chkHeaderTextInterval
        '
        resources.ApplyResources(Me.chkHeaderTextInterval, "chkHeaderTextInterval")
        Me.chkHeaderTextInterval.Name = "chkHeaderTextInterval"
        '
        'lblColumnWidth
        '
        resources.ApplyResources(Me.lblColumnWidth, "lblColumnWidth")
        Me.lblColumnWidth.Name = "lblColumnWidth"
        '
        'utbColumnWidth
        '
        resources.ApplyResources(Me.utbColumnWidth, "utbColumnWidth")
        Me.utbColumnWidth.Name = "utbColumnWidth"
        '
        'lblFormatStyle
        '
        resources.ApplyResources(Me.lblFormatStyle, "lblFormatStyle")
        Me.lblFormatStyle.Name = "lblFormatStyle"
        '
        'cmbFormatStyle
        '
        resources.ApplyResources(Me.cmbFormatStyle, "cmbFormatStyle")
        Me.cmbFormatStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbFormatStyle.Name = "cmbFormatStyle"
        '
        'lblHeaderTextFormat
        '
        resources.ApplyResources(Me.lblHeaderTextFormat, "lblHeaderTextFormat")
        Me.lblHeaderTextFormat.Name = "lblHeaderTextFormat"
        '
        'cmbHeaderTextFormat
        '
        resources.ApplyResources(Me.cmbHeaderTextFormat, "cmbHeaderTextFormat")
        Me.cmbHeaderTextFormat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem3.DataValue = "ValueListItem0"
        resources.ApplyResources(ValueListItem3, "valueListItem3")
        ValueListItem3.ForceApplyResources = ""
        ValueListItem4.DataValue = "ValueListItem1"
        resources.ApplyResources(ValueListItem4, "valueListItem4")
        ValueListItem4.ForceApplyResources = ""
        ValueListItem5.DataValue = "ValueListItem2"
        resources.ApplyResources(ValueListItem5, "valueListItem5")
        ValueListItem5.ForceApplyResources = ""
        ValueListItem6.DataValue = "ValueListItem3"
        resources.ApplyResources(ValueListItem6, "valueListItem6")
        ValueListItem6.ForceApplyResources = ""
        ValueListItem7.DataValue = "ValueListItem4"
        resources.ApplyResources(ValueListItem7, "valueListItem7")
        ValueListItem7.ForceApplyResources = ""
        ValueListItem8.DataValue = "ValueListItem5"
        resources.ApplyResources(ValueListItem8, "valueListItem8")
        ValueListItem8.ForceApplyResources = ""
        Me.cmbHeaderTextFormat.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        Me.cmbHeaderTextFormat.Name = "cmbHeaderTextFormat"
        '
        'ultraCalendarInfo1
        '
        Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'ultraMessageBoxManager1
        '
        Me.ultraMessageBoxManager1.ContainingControl = Me
        '
        'ultraToolTipManager1
        '
        Me.ultraToolTipManager1.ContainingControl = Me
        '
        'GanttView
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "GanttView"
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        CType(Me.ultraGanttView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.ultraTabPageControl1.PerformLayout()
        CType(Me.chkDisableColumnMoving, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbSelectionOverlayBorder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucpSelectionOverlayColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRowSelectorStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSelectionOverlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.ultraTabPageControl2.PerformLayout()
        CType(Me.utbPercentComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbBarHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTaskDragOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl3.ResumeLayout(False)
        CType(Me.chkMilestone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExpandCollapseTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxDisableEditing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDisableEditing.ResumeLayout(False)
        CType(Me.chkStartDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDisableAllTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDisablePercentComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDisableDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDisableDeadling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDeadline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPercentComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConstraint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDependences, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabPageControl4.ResumeLayout(False)
        Me.ultraTabPageControl4.PerformLayout()
        CType(Me.chkHeaderTextInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbColumnWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFormatStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbHeaderTextFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
    Private WithEvents ultraGanttView1 As Infragistics.Win.UltraWinGanttView.UltraGanttView
    Private WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Private WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Private WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents lblRowSelectorStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblChooseSelectionOverlay As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSelectionOverlayColor As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblSelectionOverlayBorder As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chkDisableColumnMoving As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents utbSelectionOverlayBorder As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents ucpSelectionOverlayColor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents cmbRowSelectorStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cmbSelectionOverlay As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents lblBarText As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblTaskDragOptions As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblPercentComplete As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbPercentComplete As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblBarHeight As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbBarHeight As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents cmbBarText As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents cmbTaskDragOptions As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents chkMilestone As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkExpandCollapseTasks As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents gbxDisableEditing As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents chkStartDateTime As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkDisableAllTasks As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkDisablePercentComplete As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkDisableDuration As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkDisableDeadling As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkDeadline As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkPercentComplete As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkConstraint As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkDependences As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkResources As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents chkHeaderTextInterval As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblColumnWidth As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbColumnWidth As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblFormatStyle As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cmbFormatStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents lblHeaderTextFormat As Infragistics.Win.Misc.UltraLabel
    Private WithEvents cmbHeaderTextFormat As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents ultraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Private WithEvents ultraMessageBoxManager1 As Infragistics.Win.UltraMessageBox.UltraMessageBoxManager
    Private WithEvents ultraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
End Class
