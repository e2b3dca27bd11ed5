Partial Public Class SamplesExplorerMain
    Inherits System.Windows.Forms.Form

#Region "Private Members"
    Private panel1 As System.Windows.Forms.Panel
    Private richTextBox1 As System.Windows.Forms.RichTextBox
    Private btnLaunch As Infragistics.Win.Misc.UltraButton
    Private ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Private ultraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Private _Form1UnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _Form1UnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _Form1UnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _Form1UnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Private _Form1AutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Private windowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Private dockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Private ultraTabbedMdiManager1 As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Private WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private imageListExplorerBar As System.Windows.Forms.ImageList
    Private imageListTreeView As System.Windows.Forms.ImageList
    Private components As System.ComponentModel.IContainer
#End Region

    ''' <summary>
    ''' Dispose
    ''' </summary>
    ''' <param name="disposing"></param>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "InitializeComponent"
    ''' <summary>
    ''' The InitializeComponent Method
    ''' </summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesExplorerMain))
        Dim ultraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim dockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("d9f71001-af1e-4005-b53c-a329bd7cabe6"))
        Dim dockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("f8a7d748-8373-4d71-8f5e-8ae70ffc69cd"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("d9f71001-af1e-4005-b53c-a329bd7cabe6"), -1)
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ultraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MainMenu")
        Dim popupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim popupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        Dim popupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim buttonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim buttonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim popupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        Dim mdiWindowListTool1 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("WindowList")
        Dim mdiWindowListTool2 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("WindowList")
        Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.imageListExplorerBar = New System.Windows.Forms.ImageList(Me.components)
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.btnLaunch = New Infragistics.Win.Misc.UltraButton()
        Me.richTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ultraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._Form1UnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Form1UnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Form1UnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Form1UnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._Form1AutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.windowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.dockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.ultraTabbedMdiManager1 = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.imageListTreeView = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.windowDockingArea2.SuspendLayout()
        Me.dockableWindow1.SuspendLayout()
        CType(Me.ultraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraExplorerBar1
        '
        resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
        resources.ApplyResources(ultraExplorerBarGroup1, "UltraExplorerBarGroup1")
        ultraExplorerBarGroup1.ForceApplyResources = ""
        Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ultraExplorerBarGroup1})
        Me.ultraExplorerBar1.ImageListLarge = Me.imageListExplorerBar
        Me.ultraExplorerBar1.ImageSizeLarge = New System.Drawing.Size(24, 24)
        Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
        Me.ultraExplorerBar1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookNavigationPane
        Me.ultraExplorerBar1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2003
        '
        'imageListExplorerBar
        '
        Me.imageListExplorerBar.ImageStream = CType(resources.GetObject("imageListExplorerBar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListExplorerBar.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListExplorerBar.Images.SetKeyName(0, "")
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.btnLaunch)
        Me.panel1.Controls.Add(Me.richTextBox1)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'btnLaunch
        '
        resources.ApplyResources(Me.btnLaunch, "btnLaunch")
        Me.btnLaunch.Name = "btnLaunch"
        '
        'richTextBox1
        '
        resources.ApplyResources(Me.richTextBox1, "richTextBox1")
        Me.richTextBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.richTextBox1.Name = "richTextBox1"
        Me.richTextBox1.ReadOnly = True
        '
        'ultraDockManager1
        '
        dockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        dockableControlPane1.Control = Me.ultraExplorerBar1
        dockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 236, 414)
        dockableControlPane1.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        dockableControlPane1.Settings.CaptionAppearance = appearance1
        dockableControlPane1.Size = New System.Drawing.Size(100, 100)
        resources.ApplyResources(dockableControlPane1, "DockableControlPane1")
        dockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {dockableControlPane1})
        dockAreaPane1.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[True]
        dockAreaPane1.Size = New System.Drawing.Size(280, 502)
        Me.ultraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {dockAreaPane1})
        Me.ultraDockManager1.HostControl = Me
        Me.ultraDockManager1.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.Office2003
        '
        '_Form1UnpinnedTabAreaLeft
        '
        resources.ApplyResources(Me._Form1UnpinnedTabAreaLeft, "_Form1UnpinnedTabAreaLeft")
        Me._Form1UnpinnedTabAreaLeft.Name = "_Form1UnpinnedTabAreaLeft"
        Me._Form1UnpinnedTabAreaLeft.Owner = Me.ultraDockManager1
        '
        '_Form1UnpinnedTabAreaRight
        '
        resources.ApplyResources(Me._Form1UnpinnedTabAreaRight, "_Form1UnpinnedTabAreaRight")
        Me._Form1UnpinnedTabAreaRight.Name = "_Form1UnpinnedTabAreaRight"
        Me._Form1UnpinnedTabAreaRight.Owner = Me.ultraDockManager1
        '
        '_Form1UnpinnedTabAreaTop
        '
        resources.ApplyResources(Me._Form1UnpinnedTabAreaTop, "_Form1UnpinnedTabAreaTop")
        Me._Form1UnpinnedTabAreaTop.Name = "_Form1UnpinnedTabAreaTop"
        Me._Form1UnpinnedTabAreaTop.Owner = Me.ultraDockManager1
        '
        '_Form1UnpinnedTabAreaBottom
        '
        resources.ApplyResources(Me._Form1UnpinnedTabAreaBottom, "_Form1UnpinnedTabAreaBottom")
        Me._Form1UnpinnedTabAreaBottom.Name = "_Form1UnpinnedTabAreaBottom"
        Me._Form1UnpinnedTabAreaBottom.Owner = Me.ultraDockManager1
        '
        '_Form1AutoHideControl
        '
        resources.ApplyResources(Me._Form1AutoHideControl, "_Form1AutoHideControl")
        Me._Form1AutoHideControl.Name = "_Form1AutoHideControl"
        Me._Form1AutoHideControl.Owner = Me.ultraDockManager1
        '
        'windowDockingArea2
        '
        Me.windowDockingArea2.Controls.Add(Me.dockableWindow1)
        resources.ApplyResources(Me.windowDockingArea2, "windowDockingArea2")
        Me.windowDockingArea2.Name = "windowDockingArea2"
        Me.windowDockingArea2.Owner = Me.ultraDockManager1
        '
        'dockableWindow1
        '
        Me.dockableWindow1.Controls.Add(Me.ultraExplorerBar1)
        resources.ApplyResources(Me.dockableWindow1, "dockableWindow1")
        Me.dockableWindow1.Name = "dockableWindow1"
        Me.dockableWindow1.Owner = Me.ultraDockManager1
        '
        'ultraTabbedMdiManager1
        '
        Me.ultraTabbedMdiManager1.MdiParent = Me
        Me.ultraTabbedMdiManager1.ViewStyle = Infragistics.Win.UltraWinTabbedMdi.ViewStyle.Office2003
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        Me.ultraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        ultraToolbar1.DockedColumn = 0
        ultraToolbar1.DockedRow = 0
        ultraToolbar1.IsMainMenuBar = True
        ultraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupMenuTool1, popupMenuTool2})
        resources.ApplyResources(ultraToolbar1, "UltraToolbar1")
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ultraToolbar1})
        resources.ApplyResources(popupMenuTool3.SharedPropsInternal, "PopupMenuTool3.SharedPropsInternal")
        popupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {buttonTool1})
        popupMenuTool3.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(buttonTool2.SharedPropsInternal, "ButtonTool2.SharedPropsInternal")
        buttonTool2.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(popupMenuTool4.SharedPropsInternal, "PopupMenuTool4.SharedPropsInternal")
        popupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mdiWindowListTool1})
        popupMenuTool4.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(mdiWindowListTool2.SharedPropsInternal, "MdiWindowListTool2.SharedPropsInternal")
        mdiWindowListTool2.ForceApplyResources = "SharedPropsInternal"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupMenuTool3, buttonTool2, popupMenuTool4, mdiWindowListTool2})
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Left, "_Form1_Toolbars_Dock_Area_Left")
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Right, "_Form1_Toolbars_Dock_Area_Right")
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Top, "_Form1_Toolbars_Dock_Area_Top")
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Bottom, "_Form1_Toolbars_Dock_Area_Bottom")
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'imageListTreeView
        '
        Me.imageListTreeView.ImageStream = CType(resources.GetObject("imageListTreeView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListTreeView.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListTreeView.Images.SetKeyName(0, "")
        Me.imageListTreeView.Images.SetKeyName(1, "")
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me._Form1AutoHideControl)
        Me.Controls.Add(Me.windowDockingArea2)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaTop)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaBottom)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaLeft)
        Me.Controls.Add(Me._Form1UnpinnedTabAreaRight)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.IsMdiContainer = True
        Me.Name = "SamplesExplorerMain"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        CType(Me.ultraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.windowDockingArea2.ResumeLayout(False)
        Me.dockableWindow1.ResumeLayout(False)
        CType(Me.ultraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub 'InitializeComponent
#End Region

End Class
