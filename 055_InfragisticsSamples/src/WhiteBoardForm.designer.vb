<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WhiteBoardForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer = Nothing

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(disposing As Boolean)
		Try
			If disposing AndAlso (Not components Is Nothing) Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	#Region "Windows Form Designer generated code"

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim ultraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
		Dim popupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
		Dim popupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format")
		Dim ultraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2")
		Dim buttonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
		Dim buttonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
		Dim buttonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
		Dim ultraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar3")
		Dim buttonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Clear")
		Dim popupControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Line Thickness")
		Dim popupColorPickerTool2 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor")
		Dim popupColorPickerTool3 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Secondary Color")
		Dim popupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
		Dim buttonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
		Dim buttonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
		Dim popupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format")
		Dim popupColorPickerTool4 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor")
		Dim buttonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
		Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim buttonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Paste")
		Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim popupColorPickerTool5 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("ForeColor")
		Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim buttonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
		Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim buttonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Clear")
		Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim popupControlContainerTool2 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("Line Thickness")
		Dim popupColorPickerTool6 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Secondary Color")
		Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WhiteBoardForm))
		Me.ultraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
		Me._WhiteBoardForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._WhiteBoardForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._WhiteBoardForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._WhiteBoardForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me.WhiteBoardForm_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
		Me.listBox1 = New System.Windows.Forms.ListBox()
		Me.pictureBox1 = New System.Windows.Forms.PictureBox()
		Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
		CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.WhiteBoardForm_Fill_Panel.ClientArea.SuspendLayout()
		Me.WhiteBoardForm_Fill_Panel.SuspendLayout()
		CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ultraToolbarsManager1
		'
		Me.ultraToolbarsManager1.DesignerFlags = 1
		Me.ultraToolbarsManager1.DockWithinContainer = Me
		Me.ultraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
		ultraToolbar1.DockedColumn = 0
		ultraToolbar1.DockedRow = 0
		ultraToolbar1.IsMainMenuBar = True
		ultraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupMenuTool13, popupMenuTool14})
		resources.ApplyResources(ultraToolbar1, "UltraToolbar1")
		ultraToolbar2.DockedColumn = 0
		ultraToolbar2.DockedRow = 1
		buttonTool12.InstanceProps.IsFirstInGroup = True
		ultraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {buttonTool9, buttonTool12, buttonTool15})
		resources.ApplyResources(ultraToolbar2, "UltraToolbar2")
		ultraToolbar3.DockedColumn = 0
		ultraToolbar3.DockedRow = 2
		ultraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {buttonTool16, popupControlContainerTool1, popupColorPickerTool2, popupColorPickerTool3})
		resources.ApplyResources(ultraToolbar3, "UltraToolbar3")
		Me.ultraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ultraToolbar1, ultraToolbar2, ultraToolbar3})
		resources.ApplyResources(popupMenuTool1.SharedPropsInternal, "popupMenuTool3.SharedPropsInternal")
		popupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {buttonTool1, buttonTool2})
		popupMenuTool1.ForceApplyResources = "SharedPropsInternal"
		resources.ApplyResources(popupMenuTool2.SharedPropsInternal, "popupMenuTool4.SharedPropsInternal")
		popupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupColorPickerTool4})
		popupMenuTool2.ForceApplyResources = "SharedPropsInternal"
		appearance1.Image = resources.GetObject("Appearance1.Image")
		buttonTool3.SharedPropsInternal.AppearancesSmall.Appearance = appearance1
		resources.ApplyResources(buttonTool3.SharedPropsInternal, "buttonTool3.SharedPropsInternal")
		buttonTool3.ForceApplyResources = "SharedPropsInternal"
		appearance2.Image = resources.GetObject("Appearance2.Image")
		buttonTool4.SharedPropsInternal.AppearancesSmall.Appearance = appearance2
		resources.ApplyResources(buttonTool4.SharedPropsInternal, "buttonTool4.SharedPropsInternal")
		buttonTool4.ForceApplyResources = "SharedPropsInternal"
		popupColorPickerTool5.ReplaceableColor = System.Drawing.Color.Blue
		popupColorPickerTool5.SelectedColor = System.Drawing.Color.Black
		appearance3.Image = resources.GetObject("Appearance3.Image")
		popupColorPickerTool5.SharedPropsInternal.AppearancesSmall.Appearance = appearance3
		resources.ApplyResources(popupColorPickerTool5.SharedPropsInternal, "popupColorPickerTool2.SharedPropsInternal")
		popupColorPickerTool5.ForceApplyResources = "SharedPropsInternal"
		appearance4.Image = resources.GetObject("Appearance4.Image")
		buttonTool6.SharedPropsInternal.AppearancesSmall.Appearance = appearance4
		resources.ApplyResources(buttonTool6.SharedPropsInternal, "buttonTool6.SharedPropsInternal")
		buttonTool6.ForceApplyResources = "SharedPropsInternal"
		appearance5.Image = resources.GetObject("Appearance5.Image")
		buttonTool10.SharedPropsInternal.AppearancesSmall.Appearance = appearance5
		resources.ApplyResources(buttonTool10.SharedPropsInternal, "buttonTool10.SharedPropsInternal")
		buttonTool10.ForceApplyResources = "SharedPropsInternal"
		popupControlContainerTool2.ControlName = "listBox1"
		resources.ApplyResources(popupControlContainerTool2.SharedPropsInternal, "popupControlContainerTool2.SharedPropsInternal")
		popupControlContainerTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
		popupControlContainerTool2.SharedPropsInternal.Tag = "1"
		popupControlContainerTool2.ForceApplyResources = "SharedPropsInternal"
		popupColorPickerTool6.ReplaceableColor = System.Drawing.Color.Blue
		popupColorPickerTool6.SelectedColor = System.Drawing.Color.White
		appearance6.Image = resources.GetObject("Appearance6.Image")
		popupColorPickerTool6.SharedPropsInternal.AppearancesSmall.Appearance = appearance6
		resources.ApplyResources(popupColorPickerTool6.SharedPropsInternal, "popupColorPickerTool5.SharedPropsInternal")
		popupColorPickerTool6.ForceApplyResources = "SharedPropsInternal"
		Me.ultraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {popupMenuTool1, popupMenuTool2, buttonTool3, buttonTool4, popupColorPickerTool5, buttonTool6, buttonTool10, popupControlContainerTool2, popupColorPickerTool6})
		'
		'_WhiteBoardForm_Toolbars_Dock_Area_Top
		'
		Me._WhiteBoardForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._WhiteBoardForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
		Me._WhiteBoardForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
		Me._WhiteBoardForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me._WhiteBoardForm_Toolbars_Dock_Area_Top, "_WhiteBoardForm_Toolbars_Dock_Area_Top")
		Me._WhiteBoardForm_Toolbars_Dock_Area_Top.Name = "_WhiteBoardForm_Toolbars_Dock_Area_Top"
		Me._WhiteBoardForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ultraToolbarsManager1
		'
		'_WhiteBoardForm_Toolbars_Dock_Area_Bottom
		'
		Me._WhiteBoardForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._WhiteBoardForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
		Me._WhiteBoardForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		Me._WhiteBoardForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me._WhiteBoardForm_Toolbars_Dock_Area_Bottom, "_WhiteBoardForm_Toolbars_Dock_Area_Bottom")
		Me._WhiteBoardForm_Toolbars_Dock_Area_Bottom.Name = "_WhiteBoardForm_Toolbars_Dock_Area_Bottom"
		Me._WhiteBoardForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ultraToolbarsManager1
		'
		'_WhiteBoardForm_Toolbars_Dock_Area_Left
		'
		Me._WhiteBoardForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._WhiteBoardForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
		Me._WhiteBoardForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
		Me._WhiteBoardForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me._WhiteBoardForm_Toolbars_Dock_Area_Left, "_WhiteBoardForm_Toolbars_Dock_Area_Left")
		Me._WhiteBoardForm_Toolbars_Dock_Area_Left.Name = "_WhiteBoardForm_Toolbars_Dock_Area_Left"
		Me._WhiteBoardForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ultraToolbarsManager1
		'
		'_WhiteBoardForm_Toolbars_Dock_Area_Right
		'
		Me._WhiteBoardForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._WhiteBoardForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
		Me._WhiteBoardForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
		Me._WhiteBoardForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		resources.ApplyResources(Me._WhiteBoardForm_Toolbars_Dock_Area_Right, "_WhiteBoardForm_Toolbars_Dock_Area_Right")
		Me._WhiteBoardForm_Toolbars_Dock_Area_Right.Name = "_WhiteBoardForm_Toolbars_Dock_Area_Right"
		Me._WhiteBoardForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ultraToolbarsManager1
		'
		'WhiteBoardForm_Fill_Panel
		'
		'
		'WhiteBoardForm_Fill_Panel.ClientArea
		'
		Me.WhiteBoardForm_Fill_Panel.ClientArea.Controls.Add(Me.listBox1)
		Me.WhiteBoardForm_Fill_Panel.ClientArea.Controls.Add(Me.pictureBox1)
		Me.WhiteBoardForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
		resources.ApplyResources(Me.WhiteBoardForm_Fill_Panel, "WhiteBoardForm_Fill_Panel")
		Me.WhiteBoardForm_Fill_Panel.Name = "WhiteBoardForm_Fill_Panel"
		'
		'listBox1
		'
		Me.listBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
		Me.listBox1.FormattingEnabled = True
		Me.listBox1.Items.AddRange(New Object() {resources.GetString("listBox1.Items"), resources.GetString("listBox1.Items1"), resources.GetString("listBox1.Items2"), resources.GetString("listBox1.Items3"), resources.GetString("listBox1.Items4"), resources.GetString("listBox1.Items5"), resources.GetString("listBox1.Items6"), resources.GetString("listBox1.Items7"), resources.GetString("listBox1.Items8"), resources.GetString("listBox1.Items9")})
		resources.ApplyResources(Me.listBox1, "listBox1")
		Me.listBox1.Name = "listBox1"
		'
		'pictureBox1
		'
		Me.pictureBox1.BackColor = System.Drawing.Color.White
		resources.ApplyResources(Me.pictureBox1, "pictureBox1")
		Me.pictureBox1.Name = "pictureBox1"
		Me.pictureBox1.TabStop = False
		'
		'saveFileDialog1
		'
		Me.saveFileDialog1.DefaultExt = "rtf"
		Me.saveFileDialog1.FileName = "doc1"
		resources.ApplyResources(Me.saveFileDialog1, "saveFileDialog1")
		'
		'WhiteBoardForm
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.WhiteBoardForm_Fill_Panel)
		Me.Controls.Add(Me._WhiteBoardForm_Toolbars_Dock_Area_Left)
		Me.Controls.Add(Me._WhiteBoardForm_Toolbars_Dock_Area_Right)
		Me.Controls.Add(Me._WhiteBoardForm_Toolbars_Dock_Area_Bottom)
		Me.Controls.Add(Me._WhiteBoardForm_Toolbars_Dock_Area_Top)
		Me.Name = "WhiteBoardForm"
		CType(Me.ultraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.WhiteBoardForm_Fill_Panel.ClientArea.ResumeLayout(False)
		Me.WhiteBoardForm_Fill_Panel.ResumeLayout(False)
		CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	#End Region

	Private WithEvents ultraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
	Private WithEvents WhiteBoardForm_Fill_Panel As Infragistics.Win.Misc.UltraPanel
	Private WithEvents listBox1 As System.Windows.Forms.ListBox
	Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
	Private WithEvents _WhiteBoardForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Private WithEvents _WhiteBoardForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Private WithEvents _WhiteBoardForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Private WithEvents _WhiteBoardForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Private WithEvents saveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
