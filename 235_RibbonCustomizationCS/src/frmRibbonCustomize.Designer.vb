Partial Class frmRibbonCustomize
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRibbonCustomize))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.frmRibbonCustomize_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.chkTabOrientation = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkAddCustomTab = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkAppMenuCommands = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkStockItemModification = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkSetRibbonCustomizationProvider = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkAllowQATCustomization = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkAllowRibbonCustomization = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ultraFormattedTextEditor1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ultraRibbonCustomizationProvider1 = New Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.UltraRibbonCustomizationProvider(Me.components)
        Me.imageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.imageListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ultraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.SuspendLayout()
        Me.frmRibbonCustomize_Fill_Panel.SuspendLayout()
        CType(Me.chkTabOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAddCustomTab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAppMenuCommands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkStockItemModification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSetRibbonCustomizationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowQATCustomization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowRibbonCustomization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frmRibbonCustomize_Fill_Panel
        '
        resources.ApplyResources(Me.frmRibbonCustomize_Fill_Panel, "frmRibbonCustomize_Fill_Panel")
        '
        'frmRibbonCustomize_Fill_Panel.ClientArea
        '
        resources.ApplyResources(Me.frmRibbonCustomize_Fill_Panel.ClientArea, "frmRibbonCustomize_Fill_Panel.ClientArea")
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.Controls.Add(Me.chkTabOrientation)
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.Controls.Add(Me.chkAddCustomTab)
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.Controls.Add(Me.chkAppMenuCommands)
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.Controls.Add(Me.chkStockItemModification)
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.Controls.Add(Me.chkSetRibbonCustomizationProvider)
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.Controls.Add(Me.chkAllowQATCustomization)
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.Controls.Add(Me.chkAllowRibbonCustomization)
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.Controls.Add(Me.ultraFormattedTextEditor1)
        Me.frmRibbonCustomize_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmRibbonCustomize_Fill_Panel.Name = "frmRibbonCustomize_Fill_Panel"
        '
        'chkTabOrientation
        '
        resources.ApplyResources(Me.chkTabOrientation, "chkTabOrientation")
        Me.chkTabOrientation.Name = "chkTabOrientation"
        '
        'chkAddCustomTab
        '
        resources.ApplyResources(Me.chkAddCustomTab, "chkAddCustomTab")
        Me.chkAddCustomTab.Name = "chkAddCustomTab"
        '
        'chkAppMenuCommands
        '
        resources.ApplyResources(Me.chkAppMenuCommands, "chkAppMenuCommands")
        Me.chkAppMenuCommands.Name = "chkAppMenuCommands"
        '
        'chkStockItemModification
        '
        resources.ApplyResources(Me.chkStockItemModification, "chkStockItemModification")
        Me.chkStockItemModification.Name = "chkStockItemModification"
        '
        'chkSetRibbonCustomizationProvider
        '
        resources.ApplyResources(Me.chkSetRibbonCustomizationProvider, "chkSetRibbonCustomizationProvider")
        Me.chkSetRibbonCustomizationProvider.Name = "chkSetRibbonCustomizationProvider"
        '
        'chkAllowQATCustomization
        '
        resources.ApplyResources(Me.chkAllowQATCustomization, "chkAllowQATCustomization")
        Me.chkAllowQATCustomization.Name = "chkAllowQATCustomization"
        '
        'chkAllowRibbonCustomization
        '
        resources.ApplyResources(Me.chkAllowRibbonCustomization, "chkAllowRibbonCustomization")
        Me.chkAllowRibbonCustomization.Name = "chkAllowRibbonCustomization"
        '
        'ultraFormattedTextEditor1
        '
        resources.ApplyResources(Me.ultraFormattedTextEditor1, "ultraFormattedTextEditor1")
        Appearance1.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Appearance1.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
        Appearance1.FontData.Name = resources.GetString("resource.Name")
        Appearance1.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        Appearance1.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
        Appearance1.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.ultraFormattedTextEditor1.Appearance = Appearance1
        Me.ultraFormattedTextEditor1.Name = "ultraFormattedTextEditor1"
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        '
        '_frmRibbonCustomize_Toolbars_Dock_Area_Left
        '
        resources.ApplyResources(Me._frmRibbonCustomize_Toolbars_Dock_Area_Left, "_frmRibbonCustomize_Toolbars_Dock_Area_Left")
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Left.Name = "_frmRibbonCustomize_Toolbars_Dock_Area_Left"
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_frmRibbonCustomize_Toolbars_Dock_Area_Right
        '
        resources.ApplyResources(Me._frmRibbonCustomize_Toolbars_Dock_Area_Right, "_frmRibbonCustomize_Toolbars_Dock_Area_Right")
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Right.Name = "_frmRibbonCustomize_Toolbars_Dock_Area_Right"
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_frmRibbonCustomize_Toolbars_Dock_Area_Top
        '
        resources.ApplyResources(Me._frmRibbonCustomize_Toolbars_Dock_Area_Top, "_frmRibbonCustomize_Toolbars_Dock_Area_Top")
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Top.Name = "_frmRibbonCustomize_Toolbars_Dock_Area_Top"
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_frmRibbonCustomize_Toolbars_Dock_Area_Bottom
        '
        resources.ApplyResources(Me._frmRibbonCustomize_Toolbars_Dock_Area_Bottom, "_frmRibbonCustomize_Toolbars_Dock_Area_Bottom")
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Bottom.Name = "_frmRibbonCustomize_Toolbars_Dock_Area_Bottom"
        Me._frmRibbonCustomize_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'imageListSmall
        '
        Me.imageListSmall.ImageStream = CType(resources.GetObject("imageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListSmall.Images.SetKeyName(0, "Cut16.png")
        Me.imageListSmall.Images.SetKeyName(1, "Copy16.png")
        Me.imageListSmall.Images.SetKeyName(2, "Paste16.png")
        Me.imageListSmall.Images.SetKeyName(3, "Undo16.png")
        Me.imageListSmall.Images.SetKeyName(4, "Redo16.png")
        Me.imageListSmall.Images.SetKeyName(5, "Bold.png")
        Me.imageListSmall.Images.SetKeyName(6, "Italic.jpg")
        Me.imageListSmall.Images.SetKeyName(7, "Underline.jpg")
        Me.imageListSmall.Images.SetKeyName(8, "text_align_left_16.png")
        Me.imageListSmall.Images.SetKeyName(9, "text_align_center_16.png")
        Me.imageListSmall.Images.SetKeyName(10, "text_align_right_16.png")
        Me.imageListSmall.Images.SetKeyName(11, "text_align_justify_16.png")
        '
        'imageListLarge
        '
        Me.imageListLarge.ImageStream = CType(resources.GetObject("imageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListLarge.Images.SetKeyName(0, "Paste32.png")
        Me.imageListLarge.Images.SetKeyName(1, "New32.png")
        Me.imageListLarge.Images.SetKeyName(2, "Open32.png")
        Me.imageListLarge.Images.SetKeyName(3, "Save Add32.png")
        '
        'ultraToolTipManager1
        '
        Me.ultraToolTipManager1.ContainingControl = Me
        '
        'frmRibbonCustomize
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.frmRibbonCustomize_Fill_Panel)
        Me.Controls.Add(Me._frmRibbonCustomize_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmRibbonCustomize_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmRibbonCustomize_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmRibbonCustomize_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmRibbonCustomize"
        Me.frmRibbonCustomize_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.frmRibbonCustomize_Fill_Panel.ResumeLayout(False)
        CType(Me.chkTabOrientation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAddCustomTab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAppMenuCommands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkStockItemModification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSetRibbonCustomizationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowQATCustomization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowRibbonCustomization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private ultraFormattedTextEditor1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Private ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private frmRibbonCustomize_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Private _frmRibbonCustomize_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _frmRibbonCustomize_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _frmRibbonCustomize_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _frmRibbonCustomize_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private ultraRibbonCustomizationProvider1 As Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.UltraRibbonCustomizationProvider
    Private imageListSmall As System.Windows.Forms.ImageList
    Private imageListLarge As System.Windows.Forms.ImageList
    Private WithEvents chkAllowQATCustomization As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkAllowRibbonCustomization As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkSetRibbonCustomizationProvider As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private ultraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Private WithEvents chkStockItemModification As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkAppMenuCommands As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkAddCustomTab As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents chkTabOrientation As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
