Partial Class MainDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lstEvents As System.Windows.Forms.ListBox
    Friend WithEvents ultraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ultraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents ultraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtHome As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents ultraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtHorizontalGroups As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents ultraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtVerticalGroups As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents ultraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtResizingDemo As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents ultraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtContextualTab As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents ultraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtGeneralInfo As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents ilSmall As System.Windows.Forms.ImageList
    Friend WithEvents toolTipMgr As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ilLarge As System.Windows.Forms.ImageList
    Friend WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents chkRibbonMinimized As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cboQatPosition As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblQatPosition As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblColorScheme As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboColorScheme As Infragistics.Win.UltraWinEditors.UltraComboEditor

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainDialog))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraTaskPaneToolbar1 As Infragistics.Win.UltraWinToolbars.UltraTaskPaneToolbar = New Infragistics.Win.UltraWinToolbars.UltraTaskPaneToolbar("UltraToolbar1")
        Dim TaskPaneTool1 As Infragistics.Win.UltraWinToolbars.TaskPaneTool = New Infragistics.Win.UltraWinToolbars.TaskPaneTool("Events")
        Dim TaskPaneTool2 As Infragistics.Win.UltraWinToolbars.TaskPaneTool = New Infragistics.Win.UltraWinToolbars.TaskPaneTool("Events")
        Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtHome = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtHorizontalGroups = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtVerticalGroups = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtResizingDemo = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtContextualTab = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtGeneralInfo = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.lstEvents = New System.Windows.Forms.ListBox()
        Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ilSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.toolTipMgr = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.chkRibbonMinimized = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cboQatPosition = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblQatPosition = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColorScheme = New Infragistics.Win.Misc.UltraLabel()
        Me.cboColorScheme = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ilLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.ultraTabPageControl1.SuspendLayout()
        Me.ultraTabPageControl2.SuspendLayout()
        Me.ultraTabPageControl3.SuspendLayout()
        Me.ultraTabPageControl4.SuspendLayout()
        Me.ultraTabPageControl6.SuspendLayout()
        Me.ultraTabPageControl5.SuspendLayout()
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTabControl1.SuspendLayout()
        CType(Me.chkRibbonMinimized, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboQatPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColorScheme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraTabPageControl1
        '
        Me.ultraTabPageControl1.Controls.Add(Me.txtHome)
        resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
        Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
        Appearance18.FontData.Name = resources.GetString("resource.Name")
        Me.txtHome.Appearance = Appearance18
        resources.ApplyResources(Me.txtHome, "txtHome")
        Me.txtHome.Name = "txtHome"
        '
        'ultraTabPageControl2
        '
        Me.ultraTabPageControl2.Controls.Add(Me.txtHorizontalGroups)
        resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
        Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
        Appearance19.FontData.Name = resources.GetString("resource.Name1")
        Me.txtHorizontalGroups.Appearance = Appearance19
        resources.ApplyResources(Me.txtHorizontalGroups, "txtHorizontalGroups")
        Me.txtHorizontalGroups.Name = "txtHorizontalGroups"
        '
        'ultraTabPageControl3
        '
        Me.ultraTabPageControl3.Controls.Add(Me.txtVerticalGroups)
        resources.ApplyResources(Me.ultraTabPageControl3, "ultraTabPageControl3")
        Me.ultraTabPageControl3.Name = "ultraTabPageControl3"
        Appearance2.FontData.Name = resources.GetString("resource.Name2")
        Me.txtVerticalGroups.Appearance = Appearance2
        resources.ApplyResources(Me.txtVerticalGroups, "txtVerticalGroups")
        Me.txtVerticalGroups.Name = "txtVerticalGroups"
        '
        'ultraTabPageControl4
        '
        Me.ultraTabPageControl4.Controls.Add(Me.txtResizingDemo)
        resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
        Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
        Appearance1.FontData.Name = resources.GetString("resource.Name3")
        Me.txtResizingDemo.Appearance = Appearance1
        resources.ApplyResources(Me.txtResizingDemo, "txtResizingDemo")
        Me.txtResizingDemo.Name = "txtResizingDemo"
        '
        'ultraTabPageControl6
        '
        Me.ultraTabPageControl6.Controls.Add(Me.txtContextualTab)
        resources.ApplyResources(Me.ultraTabPageControl6, "ultraTabPageControl6")
        Me.ultraTabPageControl6.Name = "ultraTabPageControl6"
        Appearance3.FontData.Name = resources.GetString("resource.Name4")
        Me.txtContextualTab.Appearance = Appearance3
        resources.ApplyResources(Me.txtContextualTab, "txtContextualTab")
        Me.txtContextualTab.Name = "txtContextualTab"
        Me.txtContextualTab.ScrollBarDisplayStyle = CType(2, Infragistics.Win.UltraWinScrollBar.ScrollBarDisplayStyle)
        '
        'ultraTabPageControl5
        '
        Me.ultraTabPageControl5.Controls.Add(Me.txtGeneralInfo)
        resources.ApplyResources(Me.ultraTabPageControl5, "ultraTabPageControl5")
        Me.ultraTabPageControl5.Name = "ultraTabPageControl5"
        Appearance4.FontData.Name = resources.GetString("resource.Name5")
        Me.txtGeneralInfo.Appearance = Appearance4
        resources.ApplyResources(Me.txtGeneralInfo, "txtGeneralInfo")
        Me.txtGeneralInfo.Name = "txtGeneralInfo"
        '
        'lstEvents
        '
        Me.lstEvents.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.lstEvents, "lstEvents")
        Me.lstEvents.Name = "lstEvents"
        '
        'ultraTabControl1
        '
        Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl3)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl4)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl6)
        Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl5)
        resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
        Me.ultraTabControl1.Name = "ultraTabControl1"
        Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
        Me.ultraTabControl1.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        UltraTab1.Key = "Home"
        UltraTab1.TabPage = Me.ultraTabPageControl1
        resources.ApplyResources(UltraTab1, "UltraTab1")
        UltraTab1.ForceApplyResources = ""
        UltraTab2.Key = "Horizontal Groups"
        UltraTab2.TabPage = Me.ultraTabPageControl2
        resources.ApplyResources(UltraTab2, "UltraTab2")
        UltraTab2.ForceApplyResources = ""
        UltraTab3.Key = "Vertical Groups"
        UltraTab3.TabPage = Me.ultraTabPageControl3
        resources.ApplyResources(UltraTab3, "UltraTab3")
        UltraTab3.ForceApplyResources = ""
        UltraTab4.Key = "Resizing Demo"
        UltraTab4.TabPage = Me.ultraTabPageControl4
        resources.ApplyResources(UltraTab4, "UltraTab4")
        UltraTab4.ForceApplyResources = ""
        UltraTab5.Key = "Contextual Tab"
        UltraTab5.TabPage = Me.ultraTabPageControl6
        resources.ApplyResources(UltraTab5, "UltraTab5")
        UltraTab5.ForceApplyResources = ""
        UltraTab6.Key = "Additional Info"
        UltraTab6.TabPage = Me.ultraTabPageControl5
        resources.ApplyResources(UltraTab6, "UltraTab6")
        UltraTab6.ForceApplyResources = ""
        Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6})
        '
        'ultraTabSharedControlsPage1
        '
        resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
        Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
        '
        'ilSmall
        '
        Me.ilSmall.ImageStream = CType(resources.GetObject("ilSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilSmall.TransparentColor = System.Drawing.Color.Silver
        Me.ilSmall.Images.SetKeyName(0, "")
        Me.ilSmall.Images.SetKeyName(1, "")
        Me.ilSmall.Images.SetKeyName(2, "")
        Me.ilSmall.Images.SetKeyName(3, "")
        Me.ilSmall.Images.SetKeyName(4, "")
        Me.ilSmall.Images.SetKeyName(5, "")
        Me.ilSmall.Images.SetKeyName(6, "")
        Me.ilSmall.Images.SetKeyName(7, "")
        Me.ilSmall.Images.SetKeyName(8, "")
        Me.ilSmall.Images.SetKeyName(9, "")
        Me.ilSmall.Images.SetKeyName(10, "")
        Me.ilSmall.Images.SetKeyName(11, "")
        Me.ilSmall.Images.SetKeyName(12, "")
        Me.ilSmall.Images.SetKeyName(13, "")
        Me.ilSmall.Images.SetKeyName(14, "")
        Me.ilSmall.Images.SetKeyName(15, "")
        Me.ilSmall.Images.SetKeyName(16, "")
        Me.ilSmall.Images.SetKeyName(17, "")
        '
        'toolTipMgr
        '
        Appearance5.FontData.Name = resources.GetString("resource.Name6")
        Me.toolTipMgr.Appearance = Appearance5
        Me.toolTipMgr.ContainingControl = Me
        Me.toolTipMgr.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        '
        'chkRibbonMinimized
        '
        resources.ApplyResources(Me.chkRibbonMinimized, "chkRibbonMinimized")
        Me.chkRibbonMinimized.Name = "chkRibbonMinimized"
        resources.ApplyResources(UltraToolTipInfo1, "UltraToolTipInfo1")
        Me.toolTipMgr.SetUltraToolTip(Me.chkRibbonMinimized, UltraToolTipInfo1)
        '
        'cboQatPosition
        '
        Me.cboQatPosition.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        resources.ApplyResources(Me.cboQatPosition, "cboQatPosition")
        Me.cboQatPosition.Name = "cboQatPosition"
        resources.ApplyResources(UltraToolTipInfo2, "UltraToolTipInfo2")
        Me.toolTipMgr.SetUltraToolTip(Me.cboQatPosition, UltraToolTipInfo2)
        '
        'lblQatPosition
        '
        resources.ApplyResources(Me.lblQatPosition, "lblQatPosition")
        Me.lblQatPosition.Name = "lblQatPosition"
        resources.ApplyResources(UltraToolTipInfo3, "UltraToolTipInfo3")
        Me.toolTipMgr.SetUltraToolTip(Me.lblQatPosition, UltraToolTipInfo3)
        '
        'lblColorScheme
        '
        resources.ApplyResources(Me.lblColorScheme, "lblColorScheme")
        Me.lblColorScheme.Name = "lblColorScheme"
        resources.ApplyResources(UltraToolTipInfo4, "UltraToolTipInfo4")
        Me.toolTipMgr.SetUltraToolTip(Me.lblColorScheme, UltraToolTipInfo4)
        '
        'cboColorScheme
        '
        Me.cboColorScheme.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        resources.ApplyResources(Me.cboColorScheme, "cboColorScheme")
        Me.cboColorScheme.Name = "cboColorScheme"
        resources.ApplyResources(UltraToolTipInfo5, "UltraToolTipInfo5")
        Me.toolTipMgr.SetUltraToolTip(Me.cboColorScheme, UltraToolTipInfo5)
        '
        'ilLarge
        '
        Me.ilLarge.ImageStream = CType(resources.GetObject("ilLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilLarge.TransparentColor = System.Drawing.Color.Silver
        Me.ilLarge.Images.SetKeyName(0, "")
        Me.ilLarge.Images.SetKeyName(1, "")
        Me.ilLarge.Images.SetKeyName(2, "")
        Me.ilLarge.Images.SetKeyName(3, "")
        Me.ilLarge.Images.SetKeyName(4, "")
        Me.ilLarge.Images.SetKeyName(5, "")
        Me.ilLarge.Images.SetKeyName(6, "")
        Me.ilLarge.Images.SetKeyName(7, "")
        Me.ilLarge.Images.SetKeyName(8, "")
        Me.ilLarge.Images.SetKeyName(9, "")
        Me.ilLarge.Images.SetKeyName(10, "")
        Me.ilLarge.Images.SetKeyName(11, "")
        Me.ilLarge.Images.SetKeyName(12, "")
        Me.ilLarge.Images.SetKeyName(13, "")
        Me.ilLarge.Images.SetKeyName(14, "")
        Me.ilLarge.Images.SetKeyName(15, "")
        Me.ilLarge.Images.SetKeyName(16, "")
        Me.ilLarge.Images.SetKeyName(17, "")
        Me.ilLarge.Images.SetKeyName(18, "")
        Me.ilLarge.Images.SetKeyName(19, "")
        Me.ilLarge.Images.SetKeyName(20, "")
        Me.ilLarge.Images.SetKeyName(21, "")
        Me.ilLarge.Images.SetKeyName(22, "")
        Me.ilLarge.Images.SetKeyName(23, "")
        Me.ilLarge.Images.SetKeyName(24, "")
        Me.ilLarge.Images.SetKeyName(25, "")
        Me.ilLarge.Images.SetKeyName(26, "")
        Me.ilLarge.Images.SetKeyName(27, "")
        Me.ilLarge.Images.SetKeyName(28, "")
        Me.ilLarge.Images.SetKeyName(29, "")
        Me.ilLarge.Images.SetKeyName(30, "")
        Me.ilLarge.Images.SetKeyName(31, "")
        Me.ilLarge.Images.SetKeyName(32, "")
        Me.ilLarge.Images.SetKeyName(33, "")
        Me.ilLarge.Images.SetKeyName(34, "")
        Me.ilLarge.Images.SetKeyName(35, "")
        Me.ilLarge.Images.SetKeyName(36, "")
        Me.ilLarge.Images.SetKeyName(37, "")
        Me.ilLarge.Images.SetKeyName(38, "")
        Me.ilLarge.Images.SetKeyName(39, "")
        Me.ilLarge.Images.SetKeyName(40, "")
        Me.ilLarge.Images.SetKeyName(41, "")
        Me.ilLarge.Images.SetKeyName(42, "")
        Me.ilLarge.Images.SetKeyName(43, "")
        Me.ilLarge.Images.SetKeyName(44, "")
        Me.ilLarge.Images.SetKeyName(45, "")
        Me.ilLarge.Images.SetKeyName(46, "")
        Me.ilLarge.Images.SetKeyName(47, "")
        Me.ilLarge.Images.SetKeyName(48, "")
        Me.ilLarge.Images.SetKeyName(49, "")
        Me.ilLarge.Images.SetKeyName(50, "")
        Me.ilLarge.Images.SetKeyName(51, "")
        Me.ilLarge.Images.SetKeyName(52, "")
        Me.ilLarge.Images.SetKeyName(53, "")
        Me.ilLarge.Images.SetKeyName(54, "")
        Me.ilLarge.Images.SetKeyName(55, "")
        Me.ilLarge.Images.SetKeyName(56, "")
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 0
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        UltraTaskPaneToolbar1.AllowNavigationViaMenu = Infragistics.Win.DefaultableBoolean.[False]
        UltraTaskPaneToolbar1.DockedColumn = 0
        UltraTaskPaneToolbar1.DockedContentExtent = 78
        UltraTaskPaneToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraTaskPaneToolbar1.DockedRow = 0
        UltraTaskPaneToolbar1.HomeTaskPaneToolKey = "Events"
        UltraTaskPaneToolbar1.NavigationButtonStyle = CType(1, Infragistics.Win.UltraWinToolbars.NavigationButtonStyle)
        UltraTaskPaneToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TaskPaneTool1})
        UltraTaskPaneToolbar1.SelectedTaskPaneToolKey = "Events"
        UltraTaskPaneToolbar1.ShowHomeButton = Infragistics.Win.DefaultableBoolean.[False]
        resources.ApplyResources(UltraTaskPaneToolbar1, "UltraTaskPaneToolbar1")
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraTaskPaneToolbar1})
        TaskPaneTool2.ControlName = "lstEvents"
        resources.ApplyResources(TaskPaneTool2.SharedPropsInternal, "TaskPaneTool2.SharedPropsInternal")
        TaskPaneTool2.ForceApplyResources = "SharedPropsInternal"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {TaskPaneTool2})
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Top, "_Form1_Toolbars_Dock_Area_Top")
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Bottom, "_Form1_Toolbars_Dock_Area_Bottom")
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Left, "_Form1_Toolbars_Dock_Area_Left")
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Right, "_Form1_Toolbars_Dock_Area_Right")
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.chkRibbonMinimized)
        Me.pnlBottom.Controls.Add(Me.cboQatPosition)
        Me.pnlBottom.Controls.Add(Me.lblQatPosition)
        Me.pnlBottom.Controls.Add(Me.lblColorScheme)
        Me.pnlBottom.Controls.Add(Me.cboColorScheme)
        resources.ApplyResources(Me.pnlBottom, "pnlBottom")
        Me.pnlBottom.Name = "pnlBottom"
        '
        'MainDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.ultraTabControl1)
        Me.Controls.Add(Me.lstEvents)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Name = "MainDialog"
        Me.ultraTabPageControl1.ResumeLayout(False)
        Me.ultraTabPageControl2.ResumeLayout(False)
        Me.ultraTabPageControl3.ResumeLayout(False)
        Me.ultraTabPageControl4.ResumeLayout(False)
        Me.ultraTabPageControl6.ResumeLayout(False)
        Me.ultraTabPageControl5.ResumeLayout(False)
        CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTabControl1.ResumeLayout(False)
        CType(Me.chkRibbonMinimized, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboQatPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColorScheme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub


End Class
