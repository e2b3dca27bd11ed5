Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports System.Windows.Forms
Partial Class MainForm

    ''' <summary>
    ''' Releases unmanaged and - optionally - managed resources
    ''' </summary>
    ''' <param name="disposing"><c>true</c> to release both managed and unmanaged resources; <c>false</c> to release only unmanaged resources.</param>
    Protected Overrides Sub Dispose(disposing As [Boolean])
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraFormattedTextEditor1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor

    Private ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Private CustomForm_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Private _CustomForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _CustomForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _CustomForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Private _CustomForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'These image lists are for the menu and toolbars
    Private imageListSmall As System.Windows.Forms.ImageList
    Private imageListLarge As System.Windows.Forms.ImageList

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.CustomForm_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.btnSetCustomForm = New Infragistics.Win.Misc.UltraButton()
        Me.ultraFormattedTextEditor1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._CustomForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._CustomForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._CustomForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._CustomForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.imageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.imageListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.CustomForm_Fill_Panel.ClientArea.SuspendLayout()
        Me.CustomForm_Fill_Panel.SuspendLayout()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' CustomForm_Fill_Panel.ClientArea
        ' 
        Me.CustomForm_Fill_Panel.ClientArea.Controls.Add(Me.btnSetCustomForm)
        Me.CustomForm_Fill_Panel.ClientArea.Controls.Add(Me.ultraFormattedTextEditor1)
        Me.CustomForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.CustomForm_Fill_Panel, "CustomForm_Fill_Panel")
        Me.CustomForm_Fill_Panel.Name = "CustomForm_Fill_Panel"
        ' 
        ' btnSetCustomForm
        ' 
        resources.ApplyResources(Me.btnSetCustomForm, "btnSetCustomForm")
        Me.btnSetCustomForm.Name = "btnSetCustomForm"
        ' 
        ' ultraFormattedTextEditor1
        ' 
        appearance7.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        appearance7.FontData.ItalicAsString = resources.GetString("resource.ItalicAsString")
        appearance7.FontData.Name = resources.GetString("resource.Name")
        appearance7.FontData.SizeInPoints = CType(resources.GetObject("resource.SizeInPoints"), Single)
        appearance7.FontData.StrikeoutAsString = resources.GetString("resource.StrikeoutAsString")
        appearance7.FontData.UnderlineAsString = resources.GetString("resource.UnderlineAsString")
        Me.ultraFormattedTextEditor1.Appearance = appearance7
        resources.ApplyResources(Me.ultraFormattedTextEditor1, "ultraFormattedTextEditor1")
        Me.ultraFormattedTextEditor1.Name = "ultraFormattedTextEditor1"
        ' 
        ' ultraToolbarsManager1
        ' 
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        ' 
        ' _CustomForm_Toolbars_Dock_Area_Left
        ' 
        Me._CustomForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CustomForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._CustomForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._CustomForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._CustomForm_Toolbars_Dock_Area_Left, "_CustomForm_Toolbars_Dock_Area_Left")
        Me._CustomForm_Toolbars_Dock_Area_Left.Name = "_CustomForm_Toolbars_Dock_Area_Left"
        Me._CustomForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        ' 
        ' _CustomForm_Toolbars_Dock_Area_Right
        ' 
        Me._CustomForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CustomForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._CustomForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._CustomForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._CustomForm_Toolbars_Dock_Area_Right, "_CustomForm_Toolbars_Dock_Area_Right")
        Me._CustomForm_Toolbars_Dock_Area_Right.Name = "_CustomForm_Toolbars_Dock_Area_Right"
        Me._CustomForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        ' 
        ' _CustomForm_Toolbars_Dock_Area_Top
        ' 
        Me._CustomForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CustomForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._CustomForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._CustomForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._CustomForm_Toolbars_Dock_Area_Top, "_CustomForm_Toolbars_Dock_Area_Top")
        Me._CustomForm_Toolbars_Dock_Area_Top.Name = "_CustomForm_Toolbars_Dock_Area_Top"
        Me._CustomForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        ' 
        ' _CustomForm_Toolbars_Dock_Area_Bottom
        ' 
        Me._CustomForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._CustomForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._CustomForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._CustomForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._CustomForm_Toolbars_Dock_Area_Bottom, "_CustomForm_Toolbars_Dock_Area_Bottom")
        Me._CustomForm_Toolbars_Dock_Area_Bottom.Name = "_CustomForm_Toolbars_Dock_Area_Bottom"
        Me._CustomForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        ' 
        ' imageListSmall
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
        ' imageListLarge
        ' 
        Me.imageListLarge.ImageStream = CType(resources.GetObject("imageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageListLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.imageListLarge.Images.SetKeyName(0, "Paste32.png")
        Me.imageListLarge.Images.SetKeyName(1, "New32.png")
        Me.imageListLarge.Images.SetKeyName(2, "Open32.png")
        Me.imageListLarge.Images.SetKeyName(3, "Save Add32.png")
        ' 
        ' MainForm
        ' 
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CustomForm_Fill_Panel)
        Me.Controls.Add(Me._CustomForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._CustomForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._CustomForm_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._CustomForm_Toolbars_Dock_Area_Top)
        Me.Name = "MainForm"
        Me.CustomForm_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.CustomForm_Fill_Panel.ResumeLayout(False)
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents btnSetCustomForm As Infragistics.Win.Misc.UltraButton
End Class
