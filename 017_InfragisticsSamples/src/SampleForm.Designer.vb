<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
		Dim valueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim valueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
		Me.ultraTouchProvider1 = New Infragistics.Win.Touch.UltraTouchProvider(Me.components)
		Me.chkInvertScrolling = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.optionScrollOrientation = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
		Me.chkShowHide = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.numItemSlots = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.gbxScrollButtons = New Infragistics.Win.Misc.UltraGroupBox()
		Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
		Me.ultraCarousel1 = New Infragistics.Win.UltraWinCarousel.UltraCarousel()
		Me.btnLoad = New Infragistics.Win.Misc.UltraButton()
		Me.btnSave = New Infragistics.Win.Misc.UltraButton()
		Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
		Me.lblItemSlots = New Infragistics.Win.Misc.UltraLabel()
		Me.cmbItemPath = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.lblItemPath = New Infragistics.Win.Misc.UltraLabel()
		Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
		Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
		Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
		Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
		Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkInvertScrolling, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optionScrollOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkShowHide, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.numItemSlots, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gbxScrollButtons, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbxScrollButtons.SuspendLayout()
		Me.PanelCenter.ClientArea.SuspendLayout()
		Me.PanelCenter.SuspendLayout()
		CType(Me.ultraCarousel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelRight.ClientArea.SuspendLayout()
		Me.PanelRight.SuspendLayout()
		CType(Me.cmbItemPath, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainPanel.ClientArea.SuspendLayout()
		Me.MainPanel.SuspendLayout()
		Me.PanelTop.ClientArea.SuspendLayout()
		Me.PanelTop.SuspendLayout()
		CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		' 
		' ultraTouchProvider1
		' 
		Me.ultraTouchProvider1.ContainingControl = Me

		' 
		' chkInvertScrolling
		' 
		resources.ApplyResources(Me.chkInvertScrolling, "chkInvertScrolling")
		Me.chkInvertScrolling.Name = "chkInvertScrolling"

		' 
		' optionScrollOrientation
		' 
		Me.optionScrollOrientation.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		valueListItem1.DataValue = "Horizontal"
		resources.ApplyResources(valueListItem1, "valueListItem1")
		valueListItem1.ForceApplyResources = ""
		valueListItem2.DataValue = "Vertical"
		resources.ApplyResources(valueListItem2, "valueListItem2")
		valueListItem2.ForceApplyResources = ""
		Me.optionScrollOrientation.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem1, valueListItem2})
		Me.optionScrollOrientation.ItemSpacingVertical = 9
		resources.ApplyResources(Me.optionScrollOrientation, "optionScrollOrientation")
		Me.optionScrollOrientation.Name = "optionScrollOrientation"
		' 
		' chkShowHide
		' 
		resources.ApplyResources(Me.chkShowHide, "chkShowHide")
		Me.chkShowHide.Name = "chkShowHide"

		' 
		' numItemSlots
		' 
		resources.ApplyResources(Me.numItemSlots, "numItemSlots")
		Me.numItemSlots.Name = "numItemSlots"
		Me.numItemSlots.PromptChar = " "c
		Me.numItemSlots.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
		' 
		' gbxScrollButtons
		' 
		resources.ApplyResources(Me.gbxScrollButtons, "gbxScrollButtons")
		Me.gbxScrollButtons.Controls.Add(Me.chkInvertScrolling)
		Me.gbxScrollButtons.Controls.Add(Me.optionScrollOrientation)
		Me.gbxScrollButtons.Controls.Add(Me.chkShowHide)
		Me.gbxScrollButtons.Name = "gbxScrollButtons"

		' 
		' PanelCenter
		' 
		Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None

		' 
		' PanelCenter.ClientArea
		' 
		Me.PanelCenter.ClientArea.Controls.Add(Me.ultraCarousel1)
		resources.ApplyResources(Me.PanelCenter, "PanelCenter")
		Me.PanelCenter.Name = "PanelCenter"
		' 
		' ultraCarousel1
		' 
		resources.ApplyResources(Me.ultraCarousel1, "ultraCarousel1")
		Me.ultraCarousel1.Name = "ultraCarousel1"
		Me.ultraCarousel1.Path = New Infragistics.Win.UltraWinCarousel.CarouselPath("EllipseBottom", New System.Drawing.PointF(){(CType(resources.GetObject("ultraCarousel1.Path"  ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path1" ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path2" ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path3" ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path4" ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path5" ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path6" ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path7" ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path8" ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path9" ), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path10"), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path11"), System.Drawing.PointF)), (CType(resources.GetObject("ultraCarousel1.Path12"), System.Drawing.PointF))}, New Byte() {0, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, 3, &H83})
		' 
		' btnLoad
		' 
		resources.ApplyResources(Me.btnLoad, "btnLoad")
		Me.btnLoad.Name = "btnLoad"
		' 
		' btnSave
		' 
		resources.ApplyResources(Me.btnSave, "btnSave")
		Me.btnSave.Name = "btnSave"
		' 
		' SplitterRight
		' 
		Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.SplitterRight, "SplitterRight")
		Me.SplitterRight.Name = "SplitterRight"
		Me.SplitterRight.RestoreExtent = 250
		' 
		' PanelRight
		' 
		Me.PanelRight.AutoScroll = True
		Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None

		' 
		' PanelRight.ClientArea
		' 
		Me.PanelRight.ClientArea.Controls.Add(Me.btnLoad)
		Me.PanelRight.ClientArea.Controls.Add(Me.btnSave)
		Me.PanelRight.ClientArea.Controls.Add(Me.numItemSlots)
		Me.PanelRight.ClientArea.Controls.Add(Me.gbxScrollButtons)
		Me.PanelRight.ClientArea.Controls.Add(Me.lblItemSlots)
		Me.PanelRight.ClientArea.Controls.Add(Me.cmbItemPath)
		Me.PanelRight.ClientArea.Controls.Add(Me.lblItemPath)
		resources.ApplyResources(Me.PanelRight, "PanelRight")
		Me.PanelRight.Name = "PanelRight"
		' 
		' Appearance1
		' 
		resources.ApplyResources(Appearance1, "Appearance1")
		Me.lblItemSlots.Appearance = Appearance1
		resources.ApplyResources(Me.lblItemSlots, "lblItemSlots")
		Me.lblItemSlots.Name = "lblItemSlots"
		' 
		' cmbItemPath
		' 
		resources.ApplyResources(Me.cmbItemPath, "cmbItemPath")
		Me.cmbItemPath.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.cmbItemPath.Name = "cmbItemPath"
		' 
		' Appearance2
		' 
		resources.ApplyResources(Appearance2, "Appearance2")
		Me.lblItemPath.Appearance = Appearance2
		resources.ApplyResources(Me.lblItemPath, "lblItemPath")
		Me.lblItemPath.Name = "lblItemPath"
		' 
		' MainPanel
		' 

		' 
		' MainPanel.ClientArea
		' 
		Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
		Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
		Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
		Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
		Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
		resources.ApplyResources(Me.MainPanel, "MainPanel")
		Me.MainPanel.Name = "MainPanel"
		' 
		' SplitterTop
		' 
		Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.SplitterTop, "SplitterTop")
		Me.SplitterTop.Name = "SplitterTop"
		Me.SplitterTop.RestoreExtent = 100
		' 
		' PanelTop
		' 
		Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None

		' 
		' PanelTop.ClientArea
		' 
		Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
		resources.ApplyResources(Me.PanelTop, "PanelTop")
		Me.PanelTop.Name = "PanelTop"
		Me.PanelTop.Tag = "Top"
		' 
		' sampleInfo
		' 
		resources.ApplyResources(Me.sampleInfo, "sampleInfo")
		Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
		Me.sampleInfo.Name = "sampleInfo"
		Me.sampleInfo.SampleCodeCSharp = resources.GetString("sampleInfo.SampleCodeCSharp")
		Me.sampleInfo.SampleCodeVBasic = Nothing
		Me.sampleInfo.SampleDescription = Nothing
		Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
		' 
		' _CardView_UltraFormManager_Dock_Area_Top
		' 
		Me._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
		Me._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
		Me._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CardView_UltraFormManager_Dock_Area_Top.FormManager = Me.ultraFormManager1
		resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top")
		Me._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top"
		' 
		' ultraFormManager1
		' 
		Me.ultraFormManager1.Form = Me
		Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.Aero
		Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		' 
		' _CardView_UltraFormManager_Dock_Area_Bottom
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
		' _CardView_UltraFormManager_Dock_Area_Left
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
		' _CardView_UltraFormManager_Dock_Area_Right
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
		' $this
		' 
		resources.ApplyResources(Me, "$this")
		Me.Controls.Add(Me.MainPanel)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
		Me.Name = "SampleForm"
		CType(Me.ultraTouchProvider1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkInvertScrolling, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optionScrollOrientation, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkShowHide, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.numItemSlots, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gbxScrollButtons, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbxScrollButtons.ResumeLayout(False)
		Me.gbxScrollButtons.PerformLayout()
		Me.PanelCenter.ClientArea.ResumeLayout(False)
		Me.PanelCenter.ResumeLayout(False)
		CType(Me.ultraCarousel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelRight.ClientArea.ResumeLayout(False)
		Me.PanelRight.ClientArea.PerformLayout()
		Me.PanelRight.ResumeLayout(False)
		CType(Me.cmbItemPath, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainPanel.ClientArea.ResumeLayout(False)
		Me.MainPanel.ResumeLayout(False)
		Me.PanelTop.ClientArea.ResumeLayout(False)
		Me.PanelTop.ClientArea.PerformLayout()
		Me.PanelTop.ResumeLayout(False)
		CType(Me.ultraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Private WithEvents ultraTouchProvider1 As Infragistics.Win.Touch.UltraTouchProvider
	Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
	Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
	Private WithEvents ultraCarousel1 As Infragistics.Win.UltraWinCarousel.UltraCarousel
	Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
	Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
	Private WithEvents btnLoad As Infragistics.Win.Misc.UltraButton
	Private WithEvents btnSave As Infragistics.Win.Misc.UltraButton
	Private WithEvents numItemSlots As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Private WithEvents gbxScrollButtons As Infragistics.Win.Misc.UltraGroupBox
	Private WithEvents chkInvertScrolling As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private WithEvents optionScrollOrientation As Infragistics.Win.UltraWinEditors.UltraOptionSet
	Private WithEvents chkShowHide As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private WithEvents lblItemSlots As Infragistics.Win.Misc.UltraLabel
	Private WithEvents cmbItemPath As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Private WithEvents lblItemPath As Infragistics.Win.Misc.UltraLabel
	Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
	Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
	Private WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea

	#End Region
End Class
