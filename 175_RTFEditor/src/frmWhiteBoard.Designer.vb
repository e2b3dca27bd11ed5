<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWhiteBoard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents _frmWhiteBoard_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmWhiteBoard_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmWhiteBoard_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmWhiteBoard_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents WhiteBoardUltraToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWhiteBoard))
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Align")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu Bar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Standard")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Formatting")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Clear")
        Dim PopupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Line Thickness")
        Dim PopupColorPickerTool1 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor")
        Dim PopupColorPickerTool2 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Secondary Color")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format")
        Dim PopupColorPickerTool6 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        Dim MdiWindowListTool2 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupColorPickerTool4 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim MdiWindowListTool1 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1")
        Dim PopupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Line Thickness")
        Dim PopupColorPickerTool5 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Secondary Color")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Clear")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.LineThicknessListBox = New System.Windows.Forms.ListBox
        Me._frmWhiteBoard_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.WhiteBoardUltraToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmWhiteBoard_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmWhiteBoard_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmWhiteBoard_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.WhiteBoardUltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LineThicknessListBox
        '
        Me.LineThicknessListBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.LineThicknessListBox.Items.AddRange(New Object() {resources.GetString("LineThicknessListBox.Items"), resources.GetString("LineThicknessListBox.Items1"), resources.GetString("LineThicknessListBox.Items2"), resources.GetString("LineThicknessListBox.Items3"), resources.GetString("LineThicknessListBox.Items4"), resources.GetString("LineThicknessListBox.Items5"), resources.GetString("LineThicknessListBox.Items6"), resources.GetString("LineThicknessListBox.Items7"), resources.GetString("LineThicknessListBox.Items8"), resources.GetString("LineThicknessListBox.Items9")})
        resources.ApplyResources(Me.LineThicknessListBox, "LineThicknessListBox")
        Me.LineThicknessListBox.Name = "LineThicknessListBox"
        '
        '_frmWhiteBoard_Toolbars_Dock_Area_Left
        '
        Me._frmWhiteBoard_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmWhiteBoard_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmWhiteBoard_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmWhiteBoard_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._frmWhiteBoard_Toolbars_Dock_Area_Left, "_frmWhiteBoard_Toolbars_Dock_Area_Left")
        Me._frmWhiteBoard_Toolbars_Dock_Area_Left.Name = "_frmWhiteBoard_Toolbars_Dock_Area_Left"
        Me._frmWhiteBoard_Toolbars_Dock_Area_Left.ToolbarsManager = Me.WhiteBoardUltraToolbarsManager
        '
        'WhiteBoardUltraToolbarsManager
        '
        Me.WhiteBoardUltraToolbarsManager.DesignerFlags = 1
        Me.WhiteBoardUltraToolbarsManager.DockWithinContainer = Me
        Me.WhiteBoardUltraToolbarsManager.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.WhiteBoardUltraToolbarsManager.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.WhiteBoardUltraToolbarsManager.OptionSets.Add(OptionSet1)
        Me.WhiteBoardUltraToolbarsManager.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2})
        resources.ApplyResources(UltraToolbar1, "UltraToolbar1")
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
        resources.ApplyResources(UltraToolbar2, "UltraToolbar2")
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 2
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        PopupControlContainerTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, PopupControlContainerTool1, PopupColorPickerTool1, PopupColorPickerTool2})
        resources.ApplyResources(UltraToolbar3, "UltraToolbar3")
        Me.WhiteBoardUltraToolbarsManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        resources.ApplyResources(PopupMenuTool4.SharedPropsInternal, "PopupMenuTool3.SharedPropsInternal")
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7})
        PopupMenuTool4.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool5.SharedPropsInternal, "PopupMenuTool4.SharedPropsInternal")
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6})
        PopupMenuTool5.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool6.SharedPropsInternal, "PopupMenuTool5.SharedPropsInternal")
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupColorPickerTool6})
        PopupMenuTool6.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(PopupMenuTool7.SharedPropsInternal, "PopupMenuTool6.SharedPropsInternal")
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MdiWindowListTool2})
        PopupMenuTool7.ForceApplyResources = "SharedPropsInternal"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        resources.ApplyResources(ButtonTool8.SharedPropsInternal, "ButtonTool8.SharedPropsInternal")
        ButtonTool8.ForceApplyResources = "SharedPropsInternal"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        resources.ApplyResources(ButtonTool9.SharedPropsInternal, "ButtonTool9.SharedPropsInternal")
        ButtonTool9.SharedPropsInternal.MergeOrder = 20
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool9.ForceApplyResources = "SharedPropsInternal"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        resources.ApplyResources(ButtonTool10.SharedPropsInternal, "ButtonTool10.SharedPropsInternal")
        ButtonTool10.SharedPropsInternal.MergeOrder = 20
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        ButtonTool10.ForceApplyResources = "SharedPropsInternal"
        PopupColorPickerTool4.ReplaceableColor = System.Drawing.Color.Blue
        PopupColorPickerTool4.SelectedColor = System.Drawing.Color.Black
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        PopupColorPickerTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        resources.ApplyResources(PopupColorPickerTool4.SharedPropsInternal, "PopupColorPickerTool4.SharedPropsInternal")
        PopupColorPickerTool4.ForceApplyResources = "SharedPropsInternal"
        resources.ApplyResources(MdiWindowListTool1.SharedPropsInternal, "MdiWindowListTool2.SharedPropsInternal")
        MdiWindowListTool1.ForceApplyResources = "SharedPropsInternal"
        PopupControlContainerTool2.ControlName = "LineThicknessListBox"
        resources.ApplyResources(PopupControlContainerTool2.SharedPropsInternal, "PopupControlContainerTool2.SharedPropsInternal")
        PopupControlContainerTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupControlContainerTool2.SharedPropsInternal.Tag = "1"
        PopupControlContainerTool2.Tag = "1"
        PopupControlContainerTool2.ForceApplyResources = "SharedPropsInternal"
        PopupColorPickerTool5.ReplaceableColor = System.Drawing.Color.Blue
        PopupColorPickerTool5.SelectedColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        PopupColorPickerTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        resources.ApplyResources(PopupColorPickerTool5.SharedPropsInternal, "PopupColorPickerTool5.SharedPropsInternal")
        PopupColorPickerTool5.ForceApplyResources = "SharedPropsInternal"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        resources.ApplyResources(ButtonTool11.SharedPropsInternal, "ButtonTool11.SharedPropsInternal")
        ButtonTool11.ForceApplyResources = "SharedPropsInternal"
        Me.WhiteBoardUltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, ButtonTool8, ButtonTool9, ButtonTool10, PopupColorPickerTool4, MdiWindowListTool1, PopupControlContainerTool2, PopupColorPickerTool5, ButtonTool11})
        '
        '_frmWhiteBoard_Toolbars_Dock_Area_Right
        '
        Me._frmWhiteBoard_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmWhiteBoard_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmWhiteBoard_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmWhiteBoard_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._frmWhiteBoard_Toolbars_Dock_Area_Right, "_frmWhiteBoard_Toolbars_Dock_Area_Right")
        Me._frmWhiteBoard_Toolbars_Dock_Area_Right.Name = "_frmWhiteBoard_Toolbars_Dock_Area_Right"
        Me._frmWhiteBoard_Toolbars_Dock_Area_Right.ToolbarsManager = Me.WhiteBoardUltraToolbarsManager
        '
        '_frmWhiteBoard_Toolbars_Dock_Area_Top
        '
        Me._frmWhiteBoard_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmWhiteBoard_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmWhiteBoard_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmWhiteBoard_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._frmWhiteBoard_Toolbars_Dock_Area_Top, "_frmWhiteBoard_Toolbars_Dock_Area_Top")
        Me._frmWhiteBoard_Toolbars_Dock_Area_Top.Name = "_frmWhiteBoard_Toolbars_Dock_Area_Top"
        Me._frmWhiteBoard_Toolbars_Dock_Area_Top.ToolbarsManager = Me.WhiteBoardUltraToolbarsManager
        '
        '_frmWhiteBoard_Toolbars_Dock_Area_Bottom
        '
        Me._frmWhiteBoard_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmWhiteBoard_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmWhiteBoard_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmWhiteBoard_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._frmWhiteBoard_Toolbars_Dock_Area_Bottom, "_frmWhiteBoard_Toolbars_Dock_Area_Bottom")
        Me._frmWhiteBoard_Toolbars_Dock_Area_Bottom.Name = "_frmWhiteBoard_Toolbars_Dock_Area_Bottom"
        Me._frmWhiteBoard_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.WhiteBoardUltraToolbarsManager
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "rtf"
        Me.SaveFileDialog1.FileName = "doc1"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'frmWhiteBoard
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.LineThicknessListBox)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me._frmWhiteBoard_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmWhiteBoard_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmWhiteBoard_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._frmWhiteBoard_Toolbars_Dock_Area_Top)
        Me.Name = "frmWhiteBoard"
        CType(Me.WhiteBoardUltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LineThicknessListBox As System.Windows.Forms.ListBox
End Class
