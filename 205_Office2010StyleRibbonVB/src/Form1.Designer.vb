<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Form1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.btnDisplayAppMenu2010 = New Infragistics.Win.Misc.UltraButton()
        Me.pgAppMenu2010App = New System.Windows.Forms.PropertyGrid()
        Me.cmbAppMenu2010App = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.pgFileMenuBtnApp = New System.Windows.Forms.PropertyGrid()
        Me.cmbFileBtnApp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboQatPosition = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboColorScheme = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAppMenu2010AppDesc = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFileBtnAppDesc = New Infragistics.Win.Misc.UltraLabel()
        Me.chkMinimizeRibbon = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmbFileMenu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmbStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblStyle = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraFormattedTextEditor1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.ilSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.ilLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.imageListApplicationMenu2010 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Form1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Form1_Fill_Panel.SuspendLayout()
        CType(Me.cmbAppMenu2010App, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFileBtnApp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboQatPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboColorScheme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMinimizeRibbon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFileMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Ribbon.FileMenuButtonCaption = ""
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        '
        'Form1_Fill_Panel
        '
        resources.ApplyResources(Me.Form1_Fill_Panel, "Form1_Fill_Panel")
        '
        'Form1_Fill_Panel.ClientArea
        '
        resources.ApplyResources(Me.Form1_Fill_Panel.ClientArea, "Form1_Fill_Panel.ClientArea")
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.btnDisplayAppMenu2010)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.pgAppMenu2010App)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.pgFileMenuBtnApp)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.cboQatPosition)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.cboColorScheme)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.lblAppMenu2010AppDesc)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.cmbAppMenu2010App)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.lblFileBtnAppDesc)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.cmbFileBtnApp)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.chkMinimizeRibbon)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.cmbFileMenu)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.cmbStyle)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel4)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.lblStyle)
        Me.Form1_Fill_Panel.ClientArea.Controls.Add(Me.UltraFormattedTextEditor1)
        Me.Form1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Form1_Fill_Panel.Name = "Form1_Fill_Panel"
        '
        'btnDisplayAppMenu2010
        '
        resources.ApplyResources(Me.btnDisplayAppMenu2010, "btnDisplayAppMenu2010")
        Me.btnDisplayAppMenu2010.Name = "btnDisplayAppMenu2010"
        '
        'pgAppMenu2010App
        '
        resources.ApplyResources(Me.pgAppMenu2010App, "pgAppMenu2010App")
        Me.pgAppMenu2010App.HelpBackColor = System.Drawing.Color.White
        Me.pgAppMenu2010App.LineColor = System.Drawing.Color.LightBlue
        Me.pgAppMenu2010App.Name = "pgAppMenu2010App"
        Me.pgAppMenu2010App.SelectedObject = Me.cmbAppMenu2010App
        Me.pgAppMenu2010App.ToolbarVisible = False
        '
        'cmbAppMenu2010App
        '
        resources.ApplyResources(Me.cmbAppMenu2010App, "cmbAppMenu2010App")
        Me.cmbAppMenu2010App.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cmbAppMenu2010App.Name = "cmbAppMenu2010App"
        '
        'pgFileMenuBtnApp
        '
        resources.ApplyResources(Me.pgFileMenuBtnApp, "pgFileMenuBtnApp")
        Me.pgFileMenuBtnApp.HelpBackColor = System.Drawing.Color.White
        Me.pgFileMenuBtnApp.LineColor = System.Drawing.Color.LightBlue
        Me.pgFileMenuBtnApp.Name = "pgFileMenuBtnApp"
        Me.pgFileMenuBtnApp.SelectedObject = Me.cmbFileBtnApp
        Me.pgFileMenuBtnApp.ToolbarVisible = False
        '
        'cmbFileBtnApp
        '
        resources.ApplyResources(Me.cmbFileBtnApp, "cmbFileBtnApp")
        Me.cmbFileBtnApp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cmbFileBtnApp.Name = "cmbFileBtnApp"
        '
        'cboQatPosition
        '
        resources.ApplyResources(Me.cboQatPosition, "cboQatPosition")
        Me.cboQatPosition.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cboQatPosition.Name = "cboQatPosition"
        '
        'cboColorScheme
        '
        resources.ApplyResources(Me.cboColorScheme, "cboColorScheme")
        Me.cboColorScheme.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cboColorScheme.Name = "cboColorScheme"
        '
        'UltraLabel5
        '
        resources.ApplyResources(Me.UltraLabel5, "UltraLabel5")
        Me.UltraLabel5.Name = "UltraLabel5"
        '
        'UltraLabel1
        '
        resources.ApplyResources(Me.UltraLabel1, "UltraLabel1")
        Me.UltraLabel1.Name = "UltraLabel1"
        '
        'lblAppMenu2010AppDesc
        '
        resources.ApplyResources(Me.lblAppMenu2010AppDesc, "lblAppMenu2010AppDesc")
        Me.lblAppMenu2010AppDesc.Name = "lblAppMenu2010AppDesc"
        '
        'lblFileBtnAppDesc
        '
        resources.ApplyResources(Me.lblFileBtnAppDesc, "lblFileBtnAppDesc")
        Me.lblFileBtnAppDesc.Name = "lblFileBtnAppDesc"
        '
        'chkMinimizeRibbon
        '
        resources.ApplyResources(Me.chkMinimizeRibbon, "chkMinimizeRibbon")
        Me.chkMinimizeRibbon.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010CheckButton
        Me.chkMinimizeRibbon.Name = "chkMinimizeRibbon"
        '
        'cmbFileMenu
        '
        resources.ApplyResources(Me.cmbFileMenu, "cmbFileMenu")
        Me.cmbFileMenu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cmbFileMenu.Name = "cmbFileMenu"
        '
        'cmbStyle
        '
        resources.ApplyResources(Me.cmbStyle, "cmbStyle")
        Me.cmbStyle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2010
        Me.cmbStyle.Name = "cmbStyle"
        '
        'UltraLabel4
        '
        resources.ApplyResources(Me.UltraLabel4, "UltraLabel4")
        Me.UltraLabel4.Name = "UltraLabel4"
        '
        'UltraLabel3
        '
        resources.ApplyResources(Me.UltraLabel3, "UltraLabel3")
        Me.UltraLabel3.Name = "UltraLabel3"
        '
        'UltraLabel2
        '
        resources.ApplyResources(Me.UltraLabel2, "UltraLabel2")
        Me.UltraLabel2.Name = "UltraLabel2"
        '
        'lblStyle
        '
        resources.ApplyResources(Me.lblStyle, "lblStyle")
        Me.lblStyle.Name = "lblStyle"
        '
        'UltraFormattedTextEditor1
        '
        resources.ApplyResources(Me.UltraFormattedTextEditor1, "UltraFormattedTextEditor1")
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance1.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
        Appearance1.FontData.Name = resources.GetString("resource.Name")
        Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Appearance1.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
        Appearance1.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.UltraFormattedTextEditor1.Appearance = Appearance1
        Me.UltraFormattedTextEditor1.Name = "UltraFormattedTextEditor1"
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Left, "_Form1_Toolbars_Dock_Area_Left")
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Right, "_Form1_Toolbars_Dock_Area_Right")
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Top, "_Form1_Toolbars_Dock_Area_Top")
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        resources.ApplyResources(Me._Form1_Toolbars_Dock_Area_Bottom, "_Form1_Toolbars_Dock_Area_Bottom")
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraCalendarLook1
        '
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2010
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
        Me.ilSmall.Images.SetKeyName(18, "Redo16.png")
        Me.ilSmall.Images.SetKeyName(19, "Copy16.png")
        Me.ilSmall.Images.SetKeyName(20, "Cut16.png")
        Me.ilSmall.Images.SetKeyName(21, "New16.png")
        Me.ilSmall.Images.SetKeyName(22, "Open16.png")
        Me.ilSmall.Images.SetKeyName(23, "Paste16.png")
        Me.ilSmall.Images.SetKeyName(24, "New Edit16.png")
        Me.ilSmall.Images.SetKeyName(25, "Undo16.png")
        Me.ilSmall.Images.SetKeyName(26, "Save16.png")
        Me.ilSmall.Images.SetKeyName(27, "Delete16.png")
        Me.ilSmall.Images.SetKeyName(28, "Save Add16.png")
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
        Me.ilLarge.Images.SetKeyName(57, "Paste32.png")
        Me.ilLarge.Images.SetKeyName(58, "Redo32.png")
        Me.ilLarge.Images.SetKeyName(59, "Save32.png")
        Me.ilLarge.Images.SetKeyName(60, "Copy32.png")
        Me.ilLarge.Images.SetKeyName(61, "Cut32.png")
        Me.ilLarge.Images.SetKeyName(62, "New32.png")
        Me.ilLarge.Images.SetKeyName(63, "New Edit32.png")
        Me.ilLarge.Images.SetKeyName(64, "Open32.png")
        Me.ilLarge.Images.SetKeyName(65, "Save Add32.png")
        Me.ilLarge.Images.SetKeyName(66, "Delete32.png")
        Me.ilLarge.Images.SetKeyName(67, "Word-32.gif")
        Me.ilLarge.Images.SetKeyName(68, "Excel-32.gif")
        Me.ilLarge.Images.SetKeyName(69, "PowerPoint-32.gif")
        Me.ilLarge.Images.SetKeyName(70, "Reader-32.gif")
        '
        'imageListApplicationMenu2010
        '
        Me.imageListApplicationMenu2010.ImageStream = CType(resources.GetObject("imageListApplicationMenu2010.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListApplicationMenu2010.TransparentColor = System.Drawing.Color.Silver
        Me.imageListApplicationMenu2010.Images.SetKeyName(0, "")
        Me.imageListApplicationMenu2010.Images.SetKeyName(1, "")
        Me.imageListApplicationMenu2010.Images.SetKeyName(2, "")
        Me.imageListApplicationMenu2010.Images.SetKeyName(3, "")
        Me.imageListApplicationMenu2010.Images.SetKeyName(4, "")
        Me.imageListApplicationMenu2010.Images.SetKeyName(5, "Calendar-Logo-16x16.png")
        Me.imageListApplicationMenu2010.Images.SetKeyName(6, "Excel-16.gif")
        Me.imageListApplicationMenu2010.Images.SetKeyName(7, "Word-16.gif")
        Me.imageListApplicationMenu2010.Images.SetKeyName(8, "PowerPoint-16.gif")
        Me.imageListApplicationMenu2010.Images.SetKeyName(9, "Reader-16.gif")
        Me.imageListApplicationMenu2010.Images.SetKeyName(10, "folder-green-icon.png")
        Me.imageListApplicationMenu2010.Images.SetKeyName(11, "folder-blue-icon.png")
        Me.imageListApplicationMenu2010.Images.SetKeyName(12, "Save16.png")
        Me.imageListApplicationMenu2010.Images.SetKeyName(13, "Copy16.png")
        Me.imageListApplicationMenu2010.Images.SetKeyName(14, "New16.png")
        Me.imageListApplicationMenu2010.Images.SetKeyName(15, "Delete16.png")
        '
        'Form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Form1_Fill_Panel)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Name = "Form1"
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Form1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Form1_Fill_Panel.ClientArea.PerformLayout()
        Me.Form1_Fill_Panel.ResumeLayout(False)
        CType(Me.cmbAppMenu2010App, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFileBtnApp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboQatPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboColorScheme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMinimizeRibbon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFileMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents Form1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraFormattedTextEditor1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents chkMinimizeRibbon As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmbFileMenu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbStyle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblStyle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAppMenu2010AppDesc As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbAppMenu2010App As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblFileBtnAppDesc As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbFileBtnApp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents pgFileMenuBtnApp As System.Windows.Forms.PropertyGrid
    Friend WithEvents cboQatPosition As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboColorScheme As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents pgAppMenu2010App As System.Windows.Forms.PropertyGrid
    Private WithEvents UltraCalendarLook1 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents btnDisplayAppMenu2010 As Infragistics.Win.Misc.UltraButton

    'Private so can be used to instantiate tool
    Private WithEvents ilSmall As System.Windows.Forms.ImageList
    Private WithEvents ilLarge As System.Windows.Forms.ImageList
    Private WithEvents imageListApplicationMenu2010 As System.Windows.Forms.ImageList
End Class
