Partial Class EmployeeViewForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("EmployeeDetails", -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeViewForm))
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Position")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Address")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Telephone")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Name")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Position")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Address")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Telephone")
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Override4 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim Override5 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override()
        Dim dockableWindowTab1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("3ef4c9cc-cff5-4144-9b0d-dea5805364f1"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("47599e07-5f57-4669-90a0-266164988665"), New System.Guid("741d73b1-1430-46b5-a7e8-005f4e328122"), -1, New System.Guid("3ef4c9cc-cff5-4144-9b0d-dea5805364f1"), 0)
        Dim dockableWindowTab2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("68b0739a-3c5c-4fa3-b690-cd1cc68b4651"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("3482ede8-12df-4534-84d9-d300f1dc8276"), New System.Guid("0cc8080c-6a2a-46e7-b584-80c6057627ba"), -1, New System.Guid("68b0739a-3c5c-4fa3-b690-cd1cc68b4651"), 0)
        Dim dockableWindowTab3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("741d73b1-1430-46b5-a7e8-005f4e328122"))
        Dim dockableWindowTab4 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("80888d7a-e812-4dd6-abac-b2b8bcdfd3cb"))
        Dim dockableWindowTab5 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("d5daf48e-0695-4f66-a017-3f5b3435ac60"))
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("4c4d4724-f077-469b-9eb3-9104f4a3d170"), New System.Guid("80888d7a-e812-4dd6-abac-b2b8bcdfd3cb"), -1, New System.Guid("d5daf48e-0695-4f66-a017-3f5b3435ac60"), 0)
        Dim dockableWindowTab6 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("0cc8080c-6a2a-46e7-b584-80c6057627ba"))
        Dim dockableWindowTab7 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("ce2480bf-0bc8-44c5-afa5-1991e509ce8e"))
        Dim dockableWindowTab8 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("ebca4bf0-babc-4a54-82e5-1beff7eab7d1"))
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a024727a-4549-42e3-9884-90cd1c4d8d4d"), New System.Guid("ce2480bf-0bc8-44c5-afa5-1991e509ce8e"), -1, New System.Guid("ebca4bf0-babc-4a54-82e5-1beff7eab7d1"), 0)
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.ultraTreeHierarchy = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.ultraTreeList = New Infragistics.Win.UltraWinTree.UltraTree()
        Me._EmployeeViewFormUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me.ultraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._EmployeeViewFormUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._EmployeeViewFormUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._EmployeeViewFormUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._EmployeeViewFormAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea3 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea5 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea6 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea7 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea8 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.ultraTabbedMdiManager1 = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTreeHierarchy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraTreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea5.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.WindowDockingArea8.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        CType(Me.ultraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraGrid1
        '
        Me.ultraGrid1.DataMember = "EmployeeDetails"
        Me.ultraGrid1.DataSource = Me.ultraDataSource1
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ultraGrid1.DisplayLayout.Appearance = Appearance1
        Me.ultraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 152
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 152
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 239
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 134
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.ultraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ultraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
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
        Me.ultraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ultraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ultraGrid1.DisplayLayout.Override.CellAppearance = Appearance6
        Me.ultraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect
        Me.ultraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.ultraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance7
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.ultraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.ultraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.[Select]
        Me.ultraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.ultraGrid1.DisplayLayout.Override.RowAppearance = Appearance9
        Me.ultraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ultraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance10
        Me.ultraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ultraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        resources.ApplyResources(Me.ultraGrid1, "ultraGrid1")
        Me.ultraGrid1.Name = "ultraGrid1"
        '
        'ultraDataSource1
        '
        Me.ultraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4})
        Me.ultraDataSource1.Band.Key = "EmployeeDetails"
        '
        'ultraExplorerBar1
        '
        UltraExplorerBarGroup1.Key = "CEO"
        resources.ApplyResources(UltraExplorerBarGroup1, "UltraExplorerBarGroup1")
        UltraExplorerBarGroup1.ForceApplyResources = ""
        UltraExplorerBarGroup2.Key = "VP"
        resources.ApplyResources(UltraExplorerBarGroup2, "UltraExplorerBarGroup2")
        UltraExplorerBarGroup2.ForceApplyResources = ""
        UltraExplorerBarGroup3.Key = "MANAGEMENT"
        resources.ApplyResources(UltraExplorerBarGroup3, "UltraExplorerBarGroup3")
        UltraExplorerBarGroup3.ForceApplyResources = ""
        UltraExplorerBarGroup4.Key = "ENGINEER"
        resources.ApplyResources(UltraExplorerBarGroup4, "UltraExplorerBarGroup4")
        UltraExplorerBarGroup4.ForceApplyResources = ""
        UltraExplorerBarGroup5.Key = "SALES"
        resources.ApplyResources(UltraExplorerBarGroup5, "UltraExplorerBarGroup5")
        UltraExplorerBarGroup5.ForceApplyResources = ""
        Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5})
        Me.ultraExplorerBar1.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraExplorerBar1.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraExplorerBar1.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraExplorerBar1.GroupSettings.ItemSort = Infragistics.Win.UltraWinExplorerBar.ItemSortType.Ascending
        Me.ultraExplorerBar1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ultraExplorerBar1.ItemSettings.AllowDragCopy = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.NotAllowed
        Me.ultraExplorerBar1.ItemSettings.AllowDragMove = Infragistics.Win.UltraWinExplorerBar.ItemDragStyle.NotAllowed
        Me.ultraExplorerBar1.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.Image = resources.GetObject("Appearance11.Image")
        Me.ultraExplorerBar1.ItemSettings.AppearancesSmall.Appearance = Appearance11
        Appearance12.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Me.ultraExplorerBar1.ItemSettings.AppearancesSmall.CheckedAppearance = Appearance12
        resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
        Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
        Me.ultraExplorerBar1.ShowDefaultContextMenu = False
        Me.ultraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.VisualStudio2005Toolbox
        '
        'ultraTreeHierarchy
        '
        Me.ultraTreeHierarchy.FullRowSelect = True
        Me.ultraTreeHierarchy.HideSelection = False
        Me.ultraTreeHierarchy.ImageTransparentColor = System.Drawing.Color.Magenta
        resources.ApplyResources(Me.ultraTreeHierarchy, "ultraTreeHierarchy")
        Me.ultraTreeHierarchy.Name = "ultraTreeHierarchy"
        Override4.NodeSpacingAfter = 4
        Override4.NodeSpacingBefore = 4
        Override4.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Me.ultraTreeHierarchy.Override = Override4
        '
        'ultraTreeList
        '
        Me.ultraTreeList.FullRowSelect = True
        Me.ultraTreeList.HideSelection = False
        Me.ultraTreeList.ImageTransparentColor = System.Drawing.Color.Magenta
        resources.ApplyResources(Me.ultraTreeList, "ultraTreeList")
        Me.ultraTreeList.Name = "ultraTreeList"
        Me.ultraTreeList.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.None
        Override5.NodeSpacingAfter = 4
        Override5.NodeSpacingBefore = 4
        Override5.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Me.ultraTreeList.Override = Override5
        Me.ultraTreeList.ShowLines = False
        Me.ultraTreeList.ShowRootLines = False
        '
        '_EmployeeViewFormUnpinnedTabAreaLeft
        '
        resources.ApplyResources(Me._EmployeeViewFormUnpinnedTabAreaLeft, "_EmployeeViewFormUnpinnedTabAreaLeft")
        Me._EmployeeViewFormUnpinnedTabAreaLeft.Name = "_EmployeeViewFormUnpinnedTabAreaLeft"
        Me._EmployeeViewFormUnpinnedTabAreaLeft.Owner = Me.ultraDockManager1
        '
        'ultraDockManager1
        '
        dockableWindowTab1.DockedBefore = New System.Guid("68b0739a-3c5c-4fa3-b690-cd1cc68b4651")
        dockableWindowTab1.FloatingLocation = New System.Drawing.Point(181, 463)
        DockableControlPane1.Control = Me.ultraGrid1
        DockableControlPane1.FlyoutSize = New System.Drawing.Size(-1, 111)
        DockableControlPane1.MdiChildIcon = CType(resources.GetObject("DockableControlPane1.MdiChildIcon"), System.Drawing.Icon)
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(240, 48, 550, 256)
        DockableControlPane1.Size = New System.Drawing.Size(100, 60)
        resources.ApplyResources(DockableControlPane1, "DockableControlPane1")
        dockableWindowTab1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        dockableWindowTab1.Size = New System.Drawing.Size(696, 81)
        dockableWindowTab2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        dockableWindowTab2.DockedBefore = New System.Guid("741d73b1-1430-46b5-a7e8-005f4e328122")
        dockableWindowTab2.FloatingLocation = New System.Drawing.Point(-13, 319)
        DockableControlPane2.Control = Me.ultraExplorerBar1
        DockableControlPane2.FlyoutSize = New System.Drawing.Size(182, -1)
        DockableControlPane2.MdiChildIcon = CType(resources.GetObject("DockableControlPane2.MdiChildIcon"), System.Drawing.Icon)
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(32, 80, 175, 230)
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        resources.ApplyResources(DockableControlPane2, "DockableControlPane2")
        dockableWindowTab2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        dockableWindowTab2.Size = New System.Drawing.Size(227, 336)
        dockableWindowTab3.DockedBefore = New System.Guid("80888d7a-e812-4dd6-abac-b2b8bcdfd3cb")
        dockableWindowTab3.FloatingLocation = New System.Drawing.Point(181, 463)
        dockableWindowTab3.Size = New System.Drawing.Size(533, 111)
        dockableWindowTab4.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        dockableWindowTab4.DockedBefore = New System.Guid("d5daf48e-0695-4f66-a017-3f5b3435ac60")
        dockableWindowTab4.FloatingLocation = New System.Drawing.Point(307, 293)
        dockableWindowTab4.Size = New System.Drawing.Size(459, 209)
        dockableWindowTab5.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        dockableWindowTab5.DockedBefore = New System.Guid("0cc8080c-6a2a-46e7-b584-80c6057627ba")
        dockableWindowTab5.FloatingLocation = New System.Drawing.Point(307, 293)
        DockableControlPane3.Control = Me.ultraTreeHierarchy
        DockableControlPane3.FlyoutSize = New System.Drawing.Size(261, -1)
        DockableControlPane3.MdiChildIcon = CType(resources.GetObject("DockableControlPane3.MdiChildIcon"), System.Drawing.Icon)
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(248, 200, 121, 97)
        DockableControlPane3.Size = New System.Drawing.Size(99, 140)
        resources.ApplyResources(DockableControlPane3, "DockableControlPane3")
        dockableWindowTab5.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane3})
        dockableWindowTab5.Size = New System.Drawing.Size(259, 336)
        dockableWindowTab6.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        dockableWindowTab6.DockedBefore = New System.Guid("ce2480bf-0bc8-44c5-afa5-1991e509ce8e")
        dockableWindowTab6.FloatingLocation = New System.Drawing.Point(-13, 319)
        dockableWindowTab6.Size = New System.Drawing.Size(176, 362)
        dockableWindowTab7.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        dockableWindowTab7.DockedBefore = New System.Guid("ebca4bf0-babc-4a54-82e5-1beff7eab7d1")
        dockableWindowTab7.FloatingLocation = New System.Drawing.Point(486, 280)
        dockableWindowTab7.Size = New System.Drawing.Size(196, 264)
        dockableWindowTab8.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        dockableWindowTab8.FloatingLocation = New System.Drawing.Point(486, 280)
        DockableControlPane4.Control = Me.ultraTreeList
        DockableControlPane4.FlyoutSize = New System.Drawing.Size(151, -1)
        DockableControlPane4.MdiChildIcon = CType(resources.GetObject("DockableControlPane4.MdiChildIcon"), System.Drawing.Icon)
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(536, 48, 121, 97)
        DockableControlPane4.Size = New System.Drawing.Size(101, 100)
        resources.ApplyResources(DockableControlPane4, "DockableControlPane4")
        dockableWindowTab8.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane4})
        dockableWindowTab8.Size = New System.Drawing.Size(203, 336)
        Me.ultraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {dockableWindowTab1, dockableWindowTab2, dockableWindowTab3, dockableWindowTab4, dockableWindowTab5, dockableWindowTab6, dockableWindowTab7, dockableWindowTab8})
        Me.ultraDockManager1.DragWindowStyle = Infragistics.Win.UltraWinDock.DragWindowStyle.LayeredWindowWithIndicators
        Me.ultraDockManager1.HostControl = Me
        Me.ultraDockManager1.ImageTransparentColor = System.Drawing.Color.Black
        Me.ultraDockManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraDockManager1.WindowStyle = CType(4, Infragistics.Win.UltraWinDock.WindowStyle)
        '
        '_EmployeeViewFormUnpinnedTabAreaRight
        '
        resources.ApplyResources(Me._EmployeeViewFormUnpinnedTabAreaRight, "_EmployeeViewFormUnpinnedTabAreaRight")
        Me._EmployeeViewFormUnpinnedTabAreaRight.Name = "_EmployeeViewFormUnpinnedTabAreaRight"
        Me._EmployeeViewFormUnpinnedTabAreaRight.Owner = Me.ultraDockManager1
        '
        '_EmployeeViewFormUnpinnedTabAreaTop
        '
        resources.ApplyResources(Me._EmployeeViewFormUnpinnedTabAreaTop, "_EmployeeViewFormUnpinnedTabAreaTop")
        Me._EmployeeViewFormUnpinnedTabAreaTop.Name = "_EmployeeViewFormUnpinnedTabAreaTop"
        Me._EmployeeViewFormUnpinnedTabAreaTop.Owner = Me.ultraDockManager1
        '
        '_EmployeeViewFormUnpinnedTabAreaBottom
        '
        resources.ApplyResources(Me._EmployeeViewFormUnpinnedTabAreaBottom, "_EmployeeViewFormUnpinnedTabAreaBottom")
        Me._EmployeeViewFormUnpinnedTabAreaBottom.Name = "_EmployeeViewFormUnpinnedTabAreaBottom"
        Me._EmployeeViewFormUnpinnedTabAreaBottom.Owner = Me.ultraDockManager1
        '
        '_EmployeeViewFormAutoHideControl
        '
        resources.ApplyResources(Me._EmployeeViewFormAutoHideControl, "_EmployeeViewFormAutoHideControl")
        Me._EmployeeViewFormAutoHideControl.Name = "_EmployeeViewFormAutoHideControl"
        Me._EmployeeViewFormAutoHideControl.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        resources.ApplyResources(Me.WindowDockingArea1, "WindowDockingArea1")
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.ultraDockManager1
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.ultraGrid1)
        resources.ApplyResources(Me.DockableWindow1, "DockableWindow1")
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        resources.ApplyResources(Me.WindowDockingArea2, "WindowDockingArea2")
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.ultraDockManager1
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.ultraExplorerBar1)
        resources.ApplyResources(Me.DockableWindow2, "DockableWindow2")
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea3
        '
        resources.ApplyResources(Me.WindowDockingArea3, "WindowDockingArea3")
        Me.WindowDockingArea3.Name = "WindowDockingArea3"
        Me.WindowDockingArea3.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea4
        '
        resources.ApplyResources(Me.WindowDockingArea4, "WindowDockingArea4")
        Me.WindowDockingArea4.Name = "WindowDockingArea4"
        Me.WindowDockingArea4.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea5
        '
        Me.WindowDockingArea5.Controls.Add(Me.DockableWindow3)
        resources.ApplyResources(Me.WindowDockingArea5, "WindowDockingArea5")
        Me.WindowDockingArea5.Name = "WindowDockingArea5"
        Me.WindowDockingArea5.Owner = Me.ultraDockManager1
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.ultraTreeHierarchy)
        resources.ApplyResources(Me.DockableWindow3, "DockableWindow3")
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea6
        '
        resources.ApplyResources(Me.WindowDockingArea6, "WindowDockingArea6")
        Me.WindowDockingArea6.Name = "WindowDockingArea6"
        Me.WindowDockingArea6.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea7
        '
        resources.ApplyResources(Me.WindowDockingArea7, "WindowDockingArea7")
        Me.WindowDockingArea7.Name = "WindowDockingArea7"
        Me.WindowDockingArea7.Owner = Me.ultraDockManager1
        '
        'WindowDockingArea8
        '
        Me.WindowDockingArea8.Controls.Add(Me.DockableWindow4)
        resources.ApplyResources(Me.WindowDockingArea8, "WindowDockingArea8")
        Me.WindowDockingArea8.Name = "WindowDockingArea8"
        Me.WindowDockingArea8.Owner = Me.ultraDockManager1
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.ultraTreeList)
        resources.ApplyResources(Me.DockableWindow4, "DockableWindow4")
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.ultraDockManager1
        '
        'ultraTabbedMdiManager1
        '
        Me.ultraTabbedMdiManager1.AllowNestedTabGroups = Infragistics.Win.DefaultableBoolean.[True]
        Me.ultraTabbedMdiManager1.MdiParent = Me
        Me.ultraTabbedMdiManager1.ViewStyle = Infragistics.Win.UltraWinTabbedMdi.ViewStyle.VisualStudio2005
        '
        'EmployeeViewForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me._EmployeeViewFormAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea8)
        Me.Controls.Add(Me.WindowDockingArea5)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._EmployeeViewFormUnpinnedTabAreaTop)
        Me.Controls.Add(Me._EmployeeViewFormUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._EmployeeViewFormUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._EmployeeViewFormUnpinnedTabAreaRight)
        Me.IsMdiContainer = True
        Me.Name = "EmployeeViewForm"
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTreeHierarchy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraTreeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea5.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.WindowDockingArea8.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        CType(Me.ultraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents ultraTreeHierarchy As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents ultraTreeList As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _EmployeeViewFormUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _EmployeeViewFormUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _EmployeeViewFormUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _EmployeeViewFormUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _EmployeeViewFormAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea3 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea4 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea5 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea6 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea7 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea8 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents ultraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents ultraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Friend WithEvents ultraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource

End Class
