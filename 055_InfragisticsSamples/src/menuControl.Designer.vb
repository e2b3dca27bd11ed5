Partial Class MenuControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer = Nothing

    ''' <summary>
    ''' Required method for Designer support. Do not change
    ''' the contents of this method.
    ''' </summary>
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuControl))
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("SecondMenuBar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ThirdMenuBar")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bold")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Underline")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Italic")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Left")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Center")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Right")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cmbOfficeStyle")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("WorldFlags")
        Dim PopupColorPickerTool1 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ColorPicker")
        Dim FontListTool1 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("FontListTool1")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MainMenuBar")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bold")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Underline")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Italic")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupControlContainerTool3 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("WorldFlags")
        Dim PopupColorPickerTool4 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ColorPicker")
        Dim ComboBoxTool4 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cmbOfficeStyle")
        Dim slItems1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Redo")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Left")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Center")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Align_Right")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim FontListTool2 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("FontListTool1")
        Me.RibbonControl_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ultraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ultraExplorerBar1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.panelUltraTree = New Infragistics.Win.Misc.UltraPanel()
        Me.ultraTree1 = New Infragistics.Win.UltraWinTree.UltraTree()
        Me.imageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.imageListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me._frmMain_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmMain_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmMain_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmMain_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.RibbonControl_Fill_Panel.ClientArea.SuspendLayout()
        Me.RibbonControl_Fill_Panel.SuspendLayout()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelUltraTree.ClientArea.SuspendLayout()
        Me.panelUltraTree.SuspendLayout()
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl_Fill_Panel
        '
        '
        'RibbonControl_Fill_Panel.ClientArea
        '
        Me.RibbonControl_Fill_Panel.ClientArea.Controls.Add(Me.ultraGroupBox1)
        Me.RibbonControl_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.RibbonControl_Fill_Panel, "RibbonControl_Fill_Panel")
        Me.RibbonControl_Fill_Panel.Name = "RibbonControl_Fill_Panel"
        '
        'ultraGroupBox1
        '
        Me.ultraGroupBox1.Controls.Add(Me.ultraGrid1)
        Me.ultraGroupBox1.Controls.Add(Me.ultraExplorerBar1)
        Me.ultraGroupBox1.Controls.Add(Me.panelUltraTree)
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'ultraGrid1
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ultraGrid1.DisplayLayout.Appearance = Appearance1
        Me.ultraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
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
        'ultraExplorerBar1
        '
        UltraExplorerBarGroup1.Expanded = False
        resources.ApplyResources(UltraExplorerBarItem1, "ultraExplorerBarItem1")
        UltraExplorerBarItem1.ForceApplyResources = ""
        resources.ApplyResources(UltraExplorerBarItem2, "ultraExplorerBarItem2")
        UltraExplorerBarItem2.ForceApplyResources = ""
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2})
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        UltraExplorerBarGroup1.Settings.AppearancesSmall.HeaderAppearance = Appearance13
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        UltraExplorerBarGroup1.Settings.AppearancesSmall.NavigationPaneHeaderAppearance = Appearance14
        resources.ApplyResources(UltraExplorerBarGroup1, "ultraExplorerBarGroup1")
        UltraExplorerBarGroup1.ForceApplyResources = ""
        UltraExplorerBarGroup2.Expanded = False
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        UltraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = Appearance15
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        UltraExplorerBarGroup2.Settings.AppearancesSmall.NavigationPaneHeaderAppearance = Appearance16
        resources.ApplyResources(UltraExplorerBarGroup2, "ultraExplorerBarGroup2")
        UltraExplorerBarGroup2.ForceApplyResources = ""
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        UltraExplorerBarGroup3.Settings.AppearancesSmall.HeaderAppearance = Appearance17
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        UltraExplorerBarGroup3.Settings.AppearancesSmall.NavigationPaneHeaderAppearance = Appearance18
        resources.ApplyResources(UltraExplorerBarGroup3, "ultraExplorerBarGroup3")
        UltraExplorerBarGroup3.ForceApplyResources = ""
        Me.ultraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3})
        resources.ApplyResources(Me.ultraExplorerBar1, "ultraExplorerBar1")
        Me.ultraExplorerBar1.Name = "ultraExplorerBar1"
        '
        'panelUltraTree
        '
        '
        'panelUltraTree.ClientArea
        '
        Me.panelUltraTree.ClientArea.Controls.Add(Me.ultraTree1)
        resources.ApplyResources(Me.panelUltraTree, "panelUltraTree")
        Me.panelUltraTree.Name = "panelUltraTree"
        '
        'ultraTree1
        '
        resources.ApplyResources(Me.ultraTree1, "ultraTree1")
        Me.ultraTree1.Name = "ultraTree1"
        '
        'imageListSmall
        '
        Me.imageListSmall.ImageStream = CType(resources.GetObject("imageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListSmall.Images.SetKeyName(0, "France_flag.png")
        Me.imageListSmall.Images.SetKeyName(1, "Japan_flag.png")
        Me.imageListSmall.Images.SetKeyName(2, "Norway_flag.png")
        Me.imageListSmall.Images.SetKeyName(3, "UK_flag.png")
        Me.imageListSmall.Images.SetKeyName(4, "USA_Flag.png")
        Me.imageListSmall.Images.SetKeyName(5, "AlignCenter-16x16.png")
        Me.imageListSmall.Images.SetKeyName(6, "AlignJustify-16x16.png")
        Me.imageListSmall.Images.SetKeyName(7, "AlignLeft-16x16.png")
        Me.imageListSmall.Images.SetKeyName(8, "AlignRight-16x16.png")
        Me.imageListSmall.Images.SetKeyName(9, "Bold-16x16.png")
        Me.imageListSmall.Images.SetKeyName(10, "Copy-16x16.png")
        Me.imageListSmall.Images.SetKeyName(11, "Cut-16x16.png")
        Me.imageListSmall.Images.SetKeyName(12, "Italic-16x16.png")
        Me.imageListSmall.Images.SetKeyName(13, "New-16x16.png")
        Me.imageListSmall.Images.SetKeyName(14, "Open-16x16.png")
        Me.imageListSmall.Images.SetKeyName(15, "Paste-16x16.png")
        Me.imageListSmall.Images.SetKeyName(16, "Redo_16x16.png")
        Me.imageListSmall.Images.SetKeyName(17, "Save-16x16.png")
        Me.imageListSmall.Images.SetKeyName(18, "Underline-16x16.png")
        Me.imageListSmall.Images.SetKeyName(19, "Undo_16x16.png")
        '
        'imageListLarge
        '
        Me.imageListLarge.ImageStream = CType(resources.GetObject("imageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListLarge.Images.SetKeyName(0, "AlignCenter_32x32.png")
        Me.imageListLarge.Images.SetKeyName(1, "AlignLeft_32x32.png")
        Me.imageListLarge.Images.SetKeyName(2, "AlignRight_32x32.png")
        Me.imageListLarge.Images.SetKeyName(3, "Bold_32x32.png")
        Me.imageListLarge.Images.SetKeyName(4, "Copy_32x32.png")
        Me.imageListLarge.Images.SetKeyName(5, "Cut_32x32.png")
        Me.imageListLarge.Images.SetKeyName(6, "Document_32x32.png")
        Me.imageListLarge.Images.SetKeyName(7, "OpenFolder_32x32.png")
        Me.imageListLarge.Images.SetKeyName(8, "Paste_32x32.png")
        Me.imageListLarge.Images.SetKeyName(9, "Redo_32x32.png")
        Me.imageListLarge.Images.SetKeyName(10, "Save_32x32.png")
        Me.imageListLarge.Images.SetKeyName(11, "Underline_32x32.png")
        Me.imageListLarge.Images.SetKeyName(12, "Undo_32x32.png")
        '
        '_frmMain_Toolbars_Dock_Area_Top
        '
        Me._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._frmMain_Toolbars_Dock_Area_Top, "_frmMain_Toolbars_Dock_Area_Top")
        Me._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top"
        Me._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ultraToolbarsManager1.MiniToolbar.ToolRowCount = 3
        Me.ultraToolbarsManager1.RuntimeCustomizationOptions = CType(3, Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions)
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 1
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        resources.ApplyResources(UltraToolbar1, "UltraToolbar1")
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 2
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ComboBoxTool1, PopupControlContainerTool1, PopupColorPickerTool1, FontListTool1})
        resources.ApplyResources(UltraToolbar2, "UltraToolbar2")
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 0
        UltraToolbar3.IsMainMenuBar = True
        resources.ApplyResources(UltraToolbar3, "UltraToolbar3")
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        '
        'ButtonTool17
        '
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        ButtonTool17.SharedPropsInternal.AppearancesLarge.Appearance = Appearance19
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        resources.ApplyResources(ButtonTool17.SharedPropsInternal, "buttonTool6.SharedPropsInternal")
        ButtonTool17.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool18
        '
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        ButtonTool18.SharedPropsInternal.AppearancesLarge.Appearance = Appearance21
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        resources.ApplyResources(ButtonTool18.SharedPropsInternal, "buttonTool7.SharedPropsInternal")
        ButtonTool18.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool19
        '
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        ButtonTool19.SharedPropsInternal.AppearancesLarge.Appearance = Appearance23
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        resources.ApplyResources(ButtonTool19.SharedPropsInternal, "buttonTool17.SharedPropsInternal")
        ButtonTool19.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool20
        '
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        ButtonTool20.SharedPropsInternal.AppearancesLarge.Appearance = Appearance25
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        resources.ApplyResources(ButtonTool20.SharedPropsInternal, "buttonTool26.SharedPropsInternal")
        ButtonTool20.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool21
        '
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        ButtonTool21.SharedPropsInternal.AppearancesLarge.Appearance = Appearance27
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        resources.ApplyResources(ButtonTool21.SharedPropsInternal, "buttonTool27.SharedPropsInternal")
        ButtonTool21.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool22
        '
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        ButtonTool22.SharedPropsInternal.AppearancesLarge.Appearance = Appearance29
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        resources.ApplyResources(ButtonTool22.SharedPropsInternal, "buttonTool28.SharedPropsInternal")
        ButtonTool22.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool23
        '
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ButtonTool23.SharedPropsInternal.AppearancesLarge.Appearance = Appearance31
        Appearance32.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        resources.ApplyResources(ButtonTool23.SharedPropsInternal, "buttonTool4.SharedPropsInternal")
        ButtonTool23.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool24
        '
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        ButtonTool24.SharedPropsInternal.AppearancesLarge.Appearance = Appearance33
        Appearance34.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        resources.ApplyResources(ButtonTool24.SharedPropsInternal, "buttonTool5.SharedPropsInternal")
        ButtonTool24.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool25
        '
        Appearance35.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        ButtonTool25.SharedPropsInternal.AppearancesLarge.Appearance = Appearance35
        Appearance36.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        resources.ApplyResources(ButtonTool25.SharedPropsInternal, "buttonTool8.SharedPropsInternal")
        ButtonTool25.ForceApplyResources = "SharedPropsInternal"
        PopupControlContainerTool3.AllowTearaway = True
        PopupControlContainerTool3.ControlName = "ultraTree1"
        resources.ApplyResources(PopupControlContainerTool3.SharedPropsInternal, "popupControlContainerTool2.SharedPropsInternal")
        PopupControlContainerTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupControlContainerTool3.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupColorPickerTool4.SharedPropsInternal, "popupColorPickerTool2.SharedPropsInternal")
        PopupColorPickerTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        PopupColorPickerTool4.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(ComboBoxTool4.SharedPropsInternal, "comboBoxTool2.SharedPropsInternal")
        ComboBoxTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ComboBoxTool4.ValueList = slItems1
        ComboBoxTool4.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool26
        '
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        ButtonTool26.SharedPropsInternal.AppearancesLarge.Appearance = Appearance37
        Appearance38.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        resources.ApplyResources(ButtonTool26.SharedPropsInternal, "buttonTool18.SharedPropsInternal")
        ButtonTool26.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool27
        '
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        ButtonTool27.SharedPropsInternal.AppearancesLarge.Appearance = Appearance39
        Appearance40.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        resources.ApplyResources(ButtonTool27.SharedPropsInternal, "buttonTool19.SharedPropsInternal")
        ButtonTool27.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool28
        '
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        ButtonTool28.SharedPropsInternal.AppearancesLarge.Appearance = Appearance41
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        ButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance42
        resources.ApplyResources(ButtonTool28.SharedPropsInternal, "buttonTool23.SharedPropsInternal")
        ButtonTool28.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool29
        '
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        ButtonTool29.SharedPropsInternal.AppearancesLarge.Appearance = Appearance43
        Appearance44.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        resources.ApplyResources(ButtonTool29.SharedPropsInternal, "buttonTool24.SharedPropsInternal")
        ButtonTool29.ForceApplyResources = "SharedPropsInternal"
        '
        'ButtonTool30
        '
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        ButtonTool30.SharedPropsInternal.AppearancesLarge.Appearance = Appearance45
        Appearance46.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        ButtonTool30.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
        resources.ApplyResources(ButtonTool30.SharedPropsInternal, "buttonTool25.SharedPropsInternal")
        ButtonTool30.ForceApplyResources = "SharedPropsInternal"
        FontListTool2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(FontListTool2.SharedPropsInternal, "fontListTool2.SharedPropsInternal")
        FontListTool2.ForceApplyResources = "SharedPropsInternal"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, PopupControlContainerTool3, PopupColorPickerTool4, ComboBoxTool4, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, FontListTool2})
        '
        '_frmMain_Toolbars_Dock_Area_Bottom
        '
        Me._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._frmMain_Toolbars_Dock_Area_Bottom, "_frmMain_Toolbars_Dock_Area_Bottom")
        Me._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom"
        Me._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_frmMain_Toolbars_Dock_Area_Left
        '
        Me._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._frmMain_Toolbars_Dock_Area_Left, "_frmMain_Toolbars_Dock_Area_Left")
        Me._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left"
        Me._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_frmMain_Toolbars_Dock_Area_Right
        '
        Me._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._frmMain_Toolbars_Dock_Area_Right, "_frmMain_Toolbars_Dock_Area_Right")
        Me._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right"
        Me._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'MenuControl
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.RibbonControl_Fill_Panel)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Top)
        Me.Name = "MenuControl"
        Me.RibbonControl_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.RibbonControl_Fill_Panel.ResumeLayout(False)
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        CType(Me.ultraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelUltraTree.ClientArea.ResumeLayout(False)
        Me.panelUltraTree.ResumeLayout(False)
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private RibbonControl_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Private imageListSmall As System.Windows.Forms.ImageList
    Private imageListLarge As System.Windows.Forms.ImageList
    Public ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private _frmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _frmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _frmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _frmMain_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private panelUltraTree As Infragistics.Win.Misc.UltraPanel
    Private ultraTree1 As Infragistics.Win.UltraWinTree.UltraTree
    Private ultraExplorerBar1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Private ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
End Class
