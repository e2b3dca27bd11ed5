<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
        Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
        Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
        Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraTilePanel1 = New Infragistics.Win.Misc.UltraTilePanel()
        Me.TileCalculator = New Infragistics.Win.Misc.UltraTile()
        Me.ultraCalculator1 = New Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculator()
        Me.TileGrid = New Infragistics.Win.Misc.UltraTile()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TileDayView = New Infragistics.Win.Misc.UltraTile()
        Me.ultraDayView1 = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.TileExplorerBar = New Infragistics.Win.Misc.UltraTile()
        Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.upRadialMenu = New Infragistics.Win.Misc.UltraPanel()
        Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
        Me.lblTileHeaderPositions = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbTileHeaders = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbMultipleLargeTiles = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblMultipleLargeTiles = New Infragistics.Win.Misc.UltraLabel()
        Me.chkShowCloseButtons = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        CType(Me.ultraTilePanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraTilePanel1.SuspendLayout()
        Me.TileCalculator.SuspendLayout()
        CType(Me.ultraCalculator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TileGrid.SuspendLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TileDayView.SuspendLayout()
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TileExplorerBar.SuspendLayout()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.upRadialMenu.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        CType(Me.cmbTileHeaders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMultipleLargeTiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowCloseButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraFormManager1
        '
        Me.ultraFormManager1.Form = Me
        Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
        Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_CardView_UltraFormManager_Dock_Area_Left
        '
        Me._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
        Me._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Left.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left")
        Me._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left"
        '
        '_CardView_UltraFormManager_Dock_Area_Right
        '
        Me._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
        Me._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Right.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right")
        Me._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right"
        '
        '_CardView_UltraFormManager_Dock_Area_Top
        '
        Me._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
        Me._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Top.FormManager = Me.ultraFormManager1
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top")
        Me._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top"
        '
        '_CardView_UltraFormManager_Dock_Area_Bottom
        '
        Me._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
        Me._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = Me.ultraFormManager1
        Me._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom")
        Me._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom"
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
        Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelCenter.ClientArea
        '
        Me.PanelCenter.ClientArea.Controls.Add(Me.ultraTilePanel1)
        Me.PanelCenter.ClientArea.Controls.Add(Me.upRadialMenu)
        resources.ApplyResources(Me.PanelCenter, "PanelCenter")
        Me.PanelCenter.Name = "PanelCenter"
        '
        'ultraTilePanel1
        '
        resources.ApplyResources(Me.ultraTilePanel1, "ultraTilePanel1")
        Me.ultraTilePanel1.Name = "ultraTilePanel1"
        Me.ultraTilePanel1.NormalModeDimensions = New System.Drawing.Size(2, 2)
        Me.ultraTilePanel1.Tiles.Add(Me.TileCalculator)
        Me.ultraTilePanel1.Tiles.Add(Me.TileGrid)
        Me.ultraTilePanel1.Tiles.Add(Me.TileDayView)
        Me.ultraTilePanel1.Tiles.Add(Me.TileExplorerBar)
        '
        'TileCalculator
        '
        resources.ApplyResources(Me.TileCalculator, "TileCalculator")
        Me.TileCalculator.Control = Me.ultraCalculator1
        Me.TileCalculator.Controls.Add(Me.ultraCalculator1)
        Me.TileCalculator.Name = "TileCalculator"
        Me.TileCalculator.PositionInNormalMode = New System.Drawing.Point(0, 0)
        '
        'ultraCalculator1
        '
        resources.ApplyResources(Me.ultraCalculator1, "ultraCalculator1")
        Me.ultraCalculator1.Name = "ultraCalculator1"
        '
        'TileGrid
        '
        resources.ApplyResources(Me.TileGrid, "TileGrid")
        Me.TileGrid.Control = Me.ultraGrid1
        Me.TileGrid.Controls.Add(Me.ultraGrid1)
        Me.TileGrid.Name = "TileGrid"
        Me.TileGrid.PositionInNormalMode = New System.Drawing.Point(1, 0)
        '
        'ultraGrid1
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ultraGrid1.DisplayLayout.Appearance = Appearance1
        Me.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.ultraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ultraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.ultraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.ultraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ultraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ultraGrid1.DisplayLayout.Override.CellAppearance = Appearance8
        Me.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ultraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.ultraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.ultraGrid1.DisplayLayout.Override.RowAppearance = Appearance11
        Me.ultraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ultraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'TileDayView
        '
        resources.ApplyResources(Me.TileDayView, "TileDayView")
        Me.TileDayView.Control = Me.ultraDayView1
        Me.TileDayView.Controls.Add(Me.ultraDayView1)
        Me.TileDayView.Name = "TileDayView"
        Me.TileDayView.PositionInNormalMode = New System.Drawing.Point(0, 1)
        '
        'ultraDayView1
        '
        Me.ultraDayView1.CalendarInfo = Me.ultraCalendarInfo1
        resources.ApplyResources(Me.ultraDayView1, "ultraDayView1")
        Me.ultraDayView1.Name = "ultraDayView1"
        '
        'ultraCalendarInfo1
        '
        Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'TileExplorerBar
        '
        resources.ApplyResources(Me.TileExplorerBar, "TileExplorerBar")
        Me.TileExplorerBar.Control = Me.ultraExplorerBar1
        Me.TileExplorerBar.Controls.Add(Me.ultraExplorerBar1)
        Me.TileExplorerBar.Name = "TileExplorerBar"
        Me.TileExplorerBar.PositionInNormalMode = New System.Drawing.Point(1, 1)
        '
        'ultraExplorerBar1
        '
        resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
        UltraExplorerBarGroup1.Expanded = False
        resources.ApplyResources(UltraExplorerBarItem1, "ultraExplorerBarItem1")
        UltraExplorerBarItem1.ForceApplyResources = ""
        resources.ApplyResources(UltraExplorerBarItem2, "ultraExplorerBarItem2")
        UltraExplorerBarItem2.ForceApplyResources = ""
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2})
        Appearance13.Image = resources.GetObject("Appearance13.Image")
        UltraExplorerBarGroup1.Settings.AppearancesSmall.HeaderAppearance = Appearance13
        Appearance14.Image = resources.GetObject("Appearance14.Image")
        UltraExplorerBarGroup1.Settings.AppearancesSmall.NavigationPaneHeaderAppearance = Appearance14
        resources.ApplyResources(UltraExplorerBarGroup1, "ultraExplorerBarGroup1")
        UltraExplorerBarGroup1.ForceApplyResources = ""
        Appearance15.Image = resources.GetObject("Appearance15.Image")
        UltraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = Appearance15
        Appearance16.Image = resources.GetObject("Appearance16.Image")
        UltraExplorerBarGroup2.Settings.AppearancesSmall.NavigationPaneHeaderAppearance = Appearance16
        resources.ApplyResources(UltraExplorerBarGroup2, "ultraExplorerBarGroup2")
        UltraExplorerBarGroup2.ForceApplyResources = ""
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        UltraExplorerBarGroup3.Settings.AppearancesSmall.HeaderAppearance = Appearance17
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        UltraExplorerBarGroup3.Settings.AppearancesSmall.NavigationPaneHeaderAppearance = Appearance18
        resources.ApplyResources(UltraExplorerBarGroup3, "ultraExplorerBarGroup3")
        UltraExplorerBarGroup3.ForceApplyResources = ""
        Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
        '
        'upRadialMenu
        '
        resources.ApplyResources(Me.upRadialMenu, "upRadialMenu")
        Me.upRadialMenu.Name = "upRadialMenu"
        '
        'SplitterRight
        '
        Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterRight, "SplitterRight")
        Me.SplitterRight.Name = "SplitterRight"
        Me.SplitterRight.RestoreExtent = 250
        '
        'PanelRight
        '
        Me.PanelRight.AutoScroll = True
        Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelRight.ClientArea
        '
        Me.PanelRight.ClientArea.Controls.Add(Me.lblTileHeaderPositions)
        Me.PanelRight.ClientArea.Controls.Add(Me.cmbTileHeaders)
        Me.PanelRight.ClientArea.Controls.Add(Me.cmbMultipleLargeTiles)
        Me.PanelRight.ClientArea.Controls.Add(Me.lblMultipleLargeTiles)
        Me.PanelRight.ClientArea.Controls.Add(Me.chkShowCloseButtons)
        resources.ApplyResources(Me.PanelRight, "PanelRight")
        Me.PanelRight.Name = "PanelRight"
        '
        'lblTileHeaderPositions
        '
        resources.ApplyResources(Me.lblTileHeaderPositions, "lblTileHeaderPositions")
        resources.ApplyResources(Appearance19, "Appearance19")
        Me.lblTileHeaderPositions.Appearance = Appearance19
        Me.lblTileHeaderPositions.Name = "lblTileHeaderPositions"
        '
        'cmbTileHeaders
        '
        resources.ApplyResources(Me.cmbTileHeaders, "cmbTileHeaders")
        Me.cmbTileHeaders.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "1"
        resources.ApplyResources(ValueListItem1, "valueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "2"
        resources.ApplyResources(ValueListItem2, "valueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "3"
        resources.ApplyResources(ValueListItem3, "valueListItem3")
        ValueListItem3.ForceApplyResources = ""
        Me.cmbTileHeaders.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.cmbTileHeaders.Name = "cmbTileHeaders"
        '
        'cmbMultipleLargeTiles
        '
        resources.ApplyResources(Me.cmbMultipleLargeTiles, "cmbMultipleLargeTiles")
        Me.cmbMultipleLargeTiles.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem4.DataValue = "1"
        resources.ApplyResources(ValueListItem4, "valueListItem4")
        ValueListItem4.ForceApplyResources = ""
        ValueListItem5.DataValue = "2"
        resources.ApplyResources(ValueListItem5, "valueListItem5")
        ValueListItem5.ForceApplyResources = ""
        ValueListItem6.DataValue = "3"
        resources.ApplyResources(ValueListItem6, "valueListItem6")
        ValueListItem6.ForceApplyResources = ""
        Me.cmbMultipleLargeTiles.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem4, ValueListItem5, ValueListItem6})
        Me.cmbMultipleLargeTiles.Name = "cmbMultipleLargeTiles"
        '
        'lblMultipleLargeTiles
        '
        resources.ApplyResources(Me.lblMultipleLargeTiles, "lblMultipleLargeTiles")
        resources.ApplyResources(Appearance20, "Appearance20")
        Me.lblMultipleLargeTiles.Appearance = Appearance20
        Me.lblMultipleLargeTiles.Name = "lblMultipleLargeTiles"
        '
        'chkShowCloseButtons
        '
        resources.ApplyResources(Me.chkShowCloseButtons, "chkShowCloseButtons")
        Me.chkShowCloseButtons.Name = "chkShowCloseButtons"
        '
        'SplitterTop
        '
        Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.SplitterTop, "SplitterTop")
        Me.SplitterTop.Name = "SplitterTop"
        Me.SplitterTop.RestoreExtent = 100
        '
        'PanelTop
        '
        Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'PanelTop.ClientArea
        '
        Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
        resources.ApplyResources(Me.PanelTop, "PanelTop")
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Tag = "Top"
        '
        'sampleInfo
        '
        Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.sampleInfo, "sampleInfo")
        Me.sampleInfo.Name = "sampleInfo"
        Me.sampleInfo.SampleCodeCSharp = ""
        Me.sampleInfo.SampleCodeVBasic = ""
        Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
        Me.sampleInfo.SampleTitle = "Code Sample Viewer"
        '
        'SampleForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.MainPanel)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
        Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
        Me.Name = "TilePanelDemo"
        CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainPanel.ClientArea.ResumeLayout(False)
        Me.MainPanel.ResumeLayout(False)
        Me.PanelCenter.ClientArea.ResumeLayout(False)
        Me.PanelCenter.ResumeLayout(False)
        CType(Me.ultraTilePanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraTilePanel1.ResumeLayout(False)
        Me.TileCalculator.ResumeLayout(False)
        CType(Me.ultraCalculator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TileGrid.ResumeLayout(False)
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TileDayView.ResumeLayout(False)
        CType(Me.ultraDayView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TileExplorerBar.ResumeLayout(False)
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.upRadialMenu.ResumeLayout(False)
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ClientArea.PerformLayout()
        Me.PanelRight.ResumeLayout(False)
        CType(Me.cmbTileHeaders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMultipleLargeTiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowCloseButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private ultraFormManager1 As Win.UltraWinForm.UltraFormManager
    Private _CardView_UltraFormManager_Dock_Area_Left As Win.UltraWinForm.UltraFormDockArea
    Private _CardView_UltraFormManager_Dock_Area_Right As Win.UltraWinForm.UltraFormDockArea
    Private _CardView_UltraFormManager_Dock_Area_Top As Win.UltraWinForm.UltraFormDockArea
    Private _CardView_UltraFormManager_Dock_Area_Bottom As Win.UltraWinForm.UltraFormDockArea
    Private MainPanel As Win.Misc.UltraPanel
    Private SplitterTop As Win.Misc.UltraSplitter
    Private PanelTop As Win.Misc.UltraPanel
    Private SplitterRight As Win.Misc.UltraSplitter
    Private PanelRight As Win.Misc.UltraPanel
    Private PanelCenter As Win.Misc.UltraPanel
    Private ultraTilePanel1 As Win.Misc.UltraTilePanel
    Private TileCalculator As Win.Misc.UltraTile
    Private ultraCalculator1 As Win.UltraWinEditors.UltraWinCalc.UltraCalculator
    Private TileGrid As Win.Misc.UltraTile
    Private ultraGrid1 As Win.UltraWinGrid.UltraGrid
    Private TileDayView As Win.Misc.UltraTile
    Private ultraDayView1 As Win.UltraWinSchedule.UltraDayView
    Private ultraCalendarInfo1 As Win.UltraWinSchedule.UltraCalendarInfo
    Private TileExplorerBar As Win.Misc.UltraTile
    Private upRadialMenu As Win.Misc.UltraPanel
    Private ultraExplorerBar1 As Win.UltraWinExplorerBar.UltraExplorerBar
    Private chkShowCloseButtons As Win.UltraWinEditors.UltraCheckEditor
    Private cmbMultipleLargeTiles As Win.UltraWinEditors.UltraComboEditor
    Private lblMultipleLargeTiles As Win.Misc.UltraLabel
    Private cmbTileHeaders As Win.UltraWinEditors.UltraComboEditor
    Private lblTileHeaderPositions As Win.Misc.UltraLabel
    Private sampleInfo As Extension.SampleInfoControl
End Class
