<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainDialog))
        Dim OverrideAppearance42 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance260 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel9 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel10 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel11 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel12 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel13 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim OptionSet4 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("CalendarView")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Standard")
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu Bar")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuFile")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuView")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuActions")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuFile")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExitApplication")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExitApplication")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuView")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ShowNavigationPane", "")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ShowStatusBar", "")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ShowNavigationPane", "")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ShowStatusBar", "")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MenuActions")
        Me.expContainerCalendar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.treCalendarList = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.lblMyCalendars = New Infragistics.Win.Misc.UltraLabel()
        Me.expContainerOptions = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.chkAllowAllDayEvents = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cboFirstDayOfWeek = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblFirstDayOfWeek = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFirstWeekOfYear = New Infragistics.Win.Misc.UltraLabel()
        Me.cboFirstWeekOfYear = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkAllowRecurringAppointments = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.expNavigator = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.sbMain = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.tbMain = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainDialog_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainDialog_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainDialog_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainDialog_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tabbedMdiManager = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        Me.splitterExplorerBar = New System.Windows.Forms.Splitter()
        Me.expContainerCalendar.SuspendLayout()
        CType(Me.treCalendarList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.expContainerOptions.SuspendLayout()
        CType(Me.chkAllowAllDayEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFirstDayOfWeek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFirstWeekOfYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowRecurringAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.expNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.expNavigator.SuspendLayout()
        CType(Me.sbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabbedMdiManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'expContainerCalendar
        '
        Me.expContainerCalendar.Controls.Add(Me.treCalendarList)
        Me.expContainerCalendar.Controls.Add(Me.lblMyCalendars)
        resources.ApplyResources(Me.expContainerCalendar, "expContainerCalendar")
        Me.expContainerCalendar.Name = "expContainerCalendar"
        '
        'treCalendarList
        '
        resources.ApplyResources(Me.treCalendarList, "treCalendarList")
        Me.treCalendarList.FullRowSelect = True
        Me.treCalendarList.Name = "treCalendarList"
        OverrideAppearance42.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox
        OverrideAppearance42.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
        Me.treCalendarList.Override = OverrideAppearance42
        Me.treCalendarList.ShowLines = False
        Me.treCalendarList.ShowRootLines = False
        '
        'lblMyCalendars
        '
        resources.ApplyResources(Me.lblMyCalendars, "lblMyCalendars")
        Me.lblMyCalendars.Name = "lblMyCalendars"
        Me.lblMyCalendars.WrapText = False
        '
        'expContainerOptions
        '
        Me.expContainerOptions.Controls.Add(Me.chkAllowAllDayEvents)
        Me.expContainerOptions.Controls.Add(Me.cboFirstDayOfWeek)
        Me.expContainerOptions.Controls.Add(Me.lblFirstDayOfWeek)
        Me.expContainerOptions.Controls.Add(Me.lblFirstWeekOfYear)
        Me.expContainerOptions.Controls.Add(Me.cboFirstWeekOfYear)
        Me.expContainerOptions.Controls.Add(Me.chkAllowRecurringAppointments)
        resources.ApplyResources(Me.expContainerOptions, "expContainerOptions")
        Me.expContainerOptions.Name = "expContainerOptions"
        '
        'chkAllowAllDayEvents
        '
        Me.chkAllowAllDayEvents.BackColor = System.Drawing.Color.Transparent
        Me.chkAllowAllDayEvents.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.chkAllowAllDayEvents, "chkAllowAllDayEvents")
        Me.chkAllowAllDayEvents.Name = "chkAllowAllDayEvents"
        '
        'cboFirstDayOfWeek
        '
        Me.cboFirstDayOfWeek.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.cboFirstDayOfWeek, "cboFirstDayOfWeek")
        Me.cboFirstDayOfWeek.Name = "cboFirstDayOfWeek"
        '
        'lblFirstDayOfWeek
        '
        resources.ApplyResources(Me.lblFirstDayOfWeek, "lblFirstDayOfWeek")
        Me.lblFirstDayOfWeek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblFirstDayOfWeek.Name = "lblFirstDayOfWeek"
        '
        'lblFirstWeekOfYear
        '
        resources.ApplyResources(Me.lblFirstWeekOfYear, "lblFirstWeekOfYear")
        Me.lblFirstWeekOfYear.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblFirstWeekOfYear.Name = "lblFirstWeekOfYear"
        '
        'cboFirstWeekOfYear
        '
        Me.cboFirstWeekOfYear.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        resources.ApplyResources(Me.cboFirstWeekOfYear, "cboFirstWeekOfYear")
        Me.cboFirstWeekOfYear.Name = "cboFirstWeekOfYear"
        '
        'chkAllowRecurringAppointments
        '
        Me.chkAllowRecurringAppointments.BackColor = System.Drawing.Color.Transparent
        Me.chkAllowRecurringAppointments.BackColorInternal = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.chkAllowRecurringAppointments, "chkAllowRecurringAppointments")
        Me.chkAllowRecurringAppointments.Name = "chkAllowRecurringAppointments"
        '
        'expNavigator
        '
        Me.expNavigator.Controls.Add(Me.expContainerCalendar)
        Me.expNavigator.Controls.Add(Me.expContainerOptions)
        resources.ApplyResources(Me.expNavigator, "expNavigator")
        UltraExplorerBarGroup5.Container = Me.expContainerCalendar
        UltraExplorerBarGroup5.Key = "Calendar"
        Appearance56.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        UltraExplorerBarGroup5.Settings.AppearancesLarge.HeaderAppearance = Appearance56
        Appearance57.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        UltraExplorerBarGroup5.Settings.AppearancesSmall.HeaderAppearance = Appearance57
        UltraExplorerBarGroup5.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.OutlookNavigatorControlContainer
        resources.ApplyResources(UltraExplorerBarGroup5, "UltraExplorerBarGroup1")
        UltraExplorerBarGroup5.ForceApplyResources = ""
        UltraExplorerBarGroup6.Container = Me.expContainerOptions
        UltraExplorerBarGroup6.Key = "Options"
        Appearance260.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        UltraExplorerBarGroup6.Settings.AppearancesLarge.HeaderAppearance = Appearance260
        Appearance58.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        UltraExplorerBarGroup6.Settings.AppearancesSmall.HeaderAppearance = Appearance58
        UltraExplorerBarGroup6.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.OutlookNavigatorControlContainer
        resources.ApplyResources(UltraExplorerBarGroup6, "UltraExplorerBarGroup2")
        UltraExplorerBarGroup6.ForceApplyResources = ""
        Me.expNavigator.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup5, UltraExplorerBarGroup6})
        Me.expNavigator.Name = "expNavigator"
        Me.expNavigator.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookNavigationPane
        '
        'sbMain
        '
        resources.ApplyResources(Me.sbMain, "sbMain")
        Me.sbMain.Name = "sbMain"
        UltraStatusPanel9.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        resources.ApplyResources(UltraStatusPanel9, "UltraStatusPanel1")
        UltraStatusPanel10.KeyStateInfo.DisplayStyle = Infragistics.Win.UltraWinStatusBar.KeyStateDisplayStyle.TextOnly
        UltraStatusPanel10.KeyStateInfo.Key = Infragistics.Win.UltraWinStatusBar.KeyState.CapsLock
        UltraStatusPanel10.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel10.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.KeyState
        UltraStatusPanel11.KeyStateInfo.DisplayStyle = Infragistics.Win.UltraWinStatusBar.KeyStateDisplayStyle.TextOnly
        UltraStatusPanel11.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel11.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.KeyState
        UltraStatusPanel12.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel12.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Progress
        UltraStatusPanel13.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel13.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.ZoomSlider
        Me.sbMain.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel9, UltraStatusPanel10, UltraStatusPanel11, UltraStatusPanel12, UltraStatusPanel13})
        '
        'tbMain
        '
        Me.tbMain.DesignerFlags = 1
        Me.tbMain.DockWithinContainer = Me
        Me.tbMain.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        OptionSet4.AllowAllUp = False
        Me.tbMain.OptionSets.Add(OptionSet4)
        Me.tbMain.ShowFullMenusDelay = 500
        Me.tbMain.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 1
        resources.ApplyResources(UltraToolbar3, "UltraToolbar1")
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 0
        UltraToolbar4.IsMainMenuBar = True
        UltraToolbar4.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool11, PopupMenuTool12, PopupMenuTool13})
        resources.ApplyResources(UltraToolbar4, "UltraToolbar2")
        Me.tbMain.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar3, UltraToolbar4})
        resources.ApplyResources(PopupMenuTool1.SharedPropsInternal, "PopupMenuTool4.SharedPropsInternal")
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        PopupMenuTool1.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ButtonTool5.SharedPropsInternal, "ButtonTool2.SharedPropsInternal")
        ButtonTool5.SharedPropsInternal.MergeOrder = 500
        ButtonTool5.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool2.SharedPropsInternal, "PopupMenuTool5.SharedPropsInternal")
        StateButtonTool1.Checked = True
        StateButtonTool1.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayCheckmark
        StateButtonTool2.Checked = True
        StateButtonTool2.InstanceProps.IsFirstInGroup = True
        StateButtonTool2.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayCheckmark
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool1, StateButtonTool2})
        PopupMenuTool2.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool7.Checked = True
        StateButtonTool7.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayCheckmark
        resources.ApplyResources(StateButtonTool7.SharedPropsInternal, "StateButtonTool3.SharedPropsInternal")
        StateButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF1
        StateButtonTool7.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool8.Checked = True
        StateButtonTool8.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayCheckmark
        resources.ApplyResources(StateButtonTool8.SharedPropsInternal, "StateButtonTool4.SharedPropsInternal")
        StateButtonTool8.SharedPropsInternal.MergeOrder = 500
        StateButtonTool8.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool9.SharedPropsInternal, "PopupMenuTool6.SharedPropsInternal")
        PopupMenuTool9.ForceApplyResources = "SharedPropsInternal"
        Me.tbMain.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool5, PopupMenuTool2, StateButtonTool7, StateButtonTool8, PopupMenuTool9})
        '
        '_MainDialog_Toolbars_Dock_Area_Top
        '
        Me._MainDialog_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainDialog_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainDialog_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainDialog_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._MainDialog_Toolbars_Dock_Area_Top, "_MainDialog_Toolbars_Dock_Area_Top")
        Me._MainDialog_Toolbars_Dock_Area_Top.Name = "_MainDialog_Toolbars_Dock_Area_Top"
        Me._MainDialog_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbMain
        '
        '_MainDialog_Toolbars_Dock_Area_Bottom
        '
        Me._MainDialog_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainDialog_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainDialog_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainDialog_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._MainDialog_Toolbars_Dock_Area_Bottom, "_MainDialog_Toolbars_Dock_Area_Bottom")
        Me._MainDialog_Toolbars_Dock_Area_Bottom.Name = "_MainDialog_Toolbars_Dock_Area_Bottom"
        Me._MainDialog_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbMain
        '
        '_MainDialog_Toolbars_Dock_Area_Left
        '
        Me._MainDialog_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainDialog_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainDialog_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainDialog_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._MainDialog_Toolbars_Dock_Area_Left, "_MainDialog_Toolbars_Dock_Area_Left")
        Me._MainDialog_Toolbars_Dock_Area_Left.Name = "_MainDialog_Toolbars_Dock_Area_Left"
        Me._MainDialog_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbMain
        '
        '_MainDialog_Toolbars_Dock_Area_Right
        '
        Me._MainDialog_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainDialog_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._MainDialog_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainDialog_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._MainDialog_Toolbars_Dock_Area_Right, "_MainDialog_Toolbars_Dock_Area_Right")
        Me._MainDialog_Toolbars_Dock_Area_Right.Name = "_MainDialog_Toolbars_Dock_Area_Right"
        Me._MainDialog_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbMain
        '
        'tabbedMdiManager
        '
        Me.tabbedMdiManager.MdiParent = Me
        Me.tabbedMdiManager.TabGroupSettings.TabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2010
        '
        'splitterExplorerBar
        '
        resources.ApplyResources(Me.splitterExplorerBar, "splitterExplorerBar")
        Me.splitterExplorerBar.Name = "splitterExplorerBar"
        Me.splitterExplorerBar.TabStop = False
        '
        'MainDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.expNavigator)
        Me.Controls.Add(Me.splitterExplorerBar)
        Me.Controls.Add(Me._MainDialog_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainDialog_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainDialog_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.sbMain)
        Me.Controls.Add(Me._MainDialog_Toolbars_Dock_Area_Top)
        Me.IsMdiContainer = True
        Me.Name = "MainDialog"
        Me.expContainerCalendar.ResumeLayout(False)
        CType(Me.treCalendarList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.expContainerOptions.ResumeLayout(False)
        Me.expContainerOptions.PerformLayout()
        CType(Me.chkAllowAllDayEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFirstDayOfWeek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFirstWeekOfYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowRecurringAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.expNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.expNavigator.ResumeLayout(False)
        CType(Me.sbMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabbedMdiManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents expNavigator As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents expContainerCalendar As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents treCalendarList As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents lblMyCalendars As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents expContainerOptions As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents chkAllowAllDayEvents As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cboFirstDayOfWeek As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblFirstDayOfWeek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblFirstWeekOfYear As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboFirstWeekOfYear As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkAllowRecurringAppointments As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents sbMain As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents tbMain As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainDialog_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainDialog_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainDialog_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainDialog_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tabbedMdiManager As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Friend WithEvents splitterExplorerBar As System.Windows.Forms.Splitter
End Class
