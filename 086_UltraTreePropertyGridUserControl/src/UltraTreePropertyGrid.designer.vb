<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UltraTreePropertyGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents pnlDescription As System.Windows.Forms.Panel
    Friend WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblDescription As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents lblPropertyName As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _UltraTreePropertyGrid_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTreePropertyGrid_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTreePropertyGrid_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents imageList1 As System.Windows.Forms.ImageList
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UltraTreePropertyGrid))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Main")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Categorized", "Main")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Alphabetic", "Main")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Categorized", "Main")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Alphabetic", "Main")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pnlDescription = New System.Windows.Forms.Panel
        Me.panel1 = New System.Windows.Forms.Panel
        Me.lblDescription = New Infragistics.Win.Misc.UltraLabel
        Me.splitter2 = New System.Windows.Forms.Splitter
        Me.lblPropertyName = New Infragistics.Win.Misc.UltraLabel
        Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.imageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.splitter1 = New System.Windows.Forms.Splitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ultraTree1 = New Infragistics.Win.UltraWinTree.UltraTree
        Me.pnlDescription.SuspendLayout()
        Me.panel1.SuspendLayout()
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDescription
        '
        Me.pnlDescription.Controls.Add(Me.panel1)
        Me.pnlDescription.Controls.Add(Me.splitter2)
        Me.pnlDescription.Controls.Add(Me.lblPropertyName)
        resources.ApplyResources(Me.pnlDescription, "pnlDescription")
        Me.pnlDescription.Name = "pnlDescription"
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.lblDescription)
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Name = "panel1"
        '
        'lblDescription
        '
        Appearance1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.lblDescription.Appearance = Appearance1
        resources.ApplyResources(Me.lblDescription, "lblDescription")
        Me.lblDescription.Name = "lblDescription"
        '
        'splitter2
        '
        resources.ApplyResources(Me.splitter2, "splitter2")
        Me.splitter2.Name = "splitter2"
        Me.splitter2.TabStop = False
        '
        'lblPropertyName
        '
        Appearance2.FontData.BoldAsString = resources.GetString("resource.BoldAsString")
        Me.lblPropertyName.Appearance = Appearance2
        resources.ApplyResources(Me.lblPropertyName, "lblPropertyName")
        Me.lblPropertyName.Name = "lblPropertyName"
        '
        'ultraToolbarsManager1
        '
        Me.ultraToolbarsManager1.DesignerFlags = 1
        Me.ultraToolbarsManager1.DockWithinContainer = Me
        Me.ultraToolbarsManager1.ImageSizeSmall = New System.Drawing.Size(20, 20)
        Me.ultraToolbarsManager1.ImageTransparentColor = System.Drawing.Color.Magenta
        OptionSet1.AllowAllUp = False
        Me.ultraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.ultraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        StateButtonTool4.Checked = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool3, StateButtonTool4})
        resources.ApplyResources(UltraToolbar1, "UltraToolbar1")
        Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.ultraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        StateButtonTool1.OptionSetKey = "Main"
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        StateButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        resources.ApplyResources(StateButtonTool1.SharedPropsInternal, "StateButtonTool3.SharedPropsInternal")
        StateButtonTool1.ForceApplyResources = "SharedPropsInternal"
        StateButtonTool2.Checked = True
        StateButtonTool2.OptionSetKey = "Main"
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        StateButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        resources.ApplyResources(StateButtonTool2.SharedPropsInternal, "StateButtonTool4.SharedPropsInternal")
        StateButtonTool2.ForceApplyResources = "SharedPropsInternal"
        Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool1, StateButtonTool2})
        '
        '_UltraTreePropertyGrid_Toolbars_Dock_Area_Top
        '
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Top, "_UltraTreePropertyGrid_Toolbars_Dock_Area_Top")
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.Name = "_UltraTreePropertyGrid_Toolbars_Dock_Area_Top"
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom, "_UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom")
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.Name = "_UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom"
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_UltraTreePropertyGrid_Toolbars_Dock_Area_Left
        '
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Left, "_UltraTreePropertyGrid_Toolbars_Dock_Area_Left")
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.Name = "_UltraTreePropertyGrid_Toolbars_Dock_Area_Left"
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
        '
        '_UltraTreePropertyGrid_Toolbars_Dock_Area_Right
        '
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Right, "_UltraTreePropertyGrid_Toolbars_Dock_Area_Right")
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.Name = "_UltraTreePropertyGrid_Toolbars_Dock_Area_Right"
        Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
        '
        'imageList1
        '
        Me.imageList1.ImageStream = CType(resources.GetObject("imageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.imageList1.Images.SetKeyName(0, "")
        Me.imageList1.Images.SetKeyName(1, "")
        '
        'splitter1
        '
        Me.splitter1.BackColor = System.Drawing.SystemColors.ControlDark
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ultraTree1)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'ultraTree1
        '
        Me.ultraTree1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        resources.ApplyResources(Me.ultraTree1, "ultraTree1")
        Me.ultraTree1.Name = "ultraTree1"
        '
        'UltraTreePropertyGrid
        '
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.pnlDescription)
        Me.Controls.Add(Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._UltraTreePropertyGrid_Toolbars_Dock_Area_Top)
        Me.Name = "UltraTreePropertyGrid"
        resources.ApplyResources(Me, "$this")
        Me.pnlDescription.ResumeLayout(False)
        Me.panel1.ResumeLayout(False)
        CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.ultraTree1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ultraTree1 As Infragistics.Win.UltraWinTree.UltraTree

End Class
