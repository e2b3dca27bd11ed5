Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGanttView
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinForm
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintGanttView
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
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
		Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintGanttView))
		Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
		Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
		Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
		Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
		Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
		Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
		Me.ultraGanttView1 = New Infragistics.Win.UltraWinGanttView.UltraGanttView()
		Me.btnPrintPreview = New Infragistics.Win.Misc.UltraButton()
		Me.ultraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
		Me.ultraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
		Me.ultraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.cmbTextRight = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.editDetailsAreaWidth = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.lblDetailsTextCenter = New Infragistics.Win.Misc.UltraLabel()
		Me.lblShowLegend = New Infragistics.Win.Misc.UltraLabel()
		Me.lblDetailsAreaWidth = New Infragistics.Win.Misc.UltraLabel()
		Me.lblDetailsTextRight = New Infragistics.Win.Misc.UltraLabel()
		Me.cmbTextCenter = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.cmbShowLegend = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.ultraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.chkExpandTasksonPrint = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.lblAutoSize = New Infragistics.Win.Misc.UltraLabel()
		Me.lblTimelineAutoSize = New Infragistics.Win.Misc.UltraLabel()
		Me.cmbTimelineAutoSize = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.cmbAutoSize = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.ultraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
		Me.pgLegendAppearances = New System.Windows.Forms.PropertyGrid()
		Me.lblLegendAppearance = New Infragistics.Win.Misc.UltraLabel()
		Me.cmbLegendAppearances = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.lblPrintColorStyle = New Infragistics.Win.Misc.UltraLabel()
		Me.cmbPrintColorStyle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.ultraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
		Me.ultraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
		Me.ultraGanttViewPrintDocument1 = New Infragistics.Win.UltraWinGanttView.UltraGanttViewPrintDocument(Me.components)
		Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
		CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainPanel.ClientArea.SuspendLayout()
		Me.MainPanel.SuspendLayout()
		Me.PanelCenter.ClientArea.SuspendLayout()
		Me.PanelCenter.SuspendLayout()
		Me.PanelRight.ClientArea.SuspendLayout()
		Me.PanelRight.SuspendLayout()
		Me.PanelTop.ClientArea.SuspendLayout()
		Me.PanelTop.SuspendLayout()
		CType(Me.ultraGanttView1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraTabControl1.SuspendLayout()
		Me.ultraTabPageControl1.SuspendLayout()
		CType(Me.cmbTextRight, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.editDetailsAreaWidth, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbTextCenter, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbShowLegend, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraTabPageControl2.SuspendLayout()
		CType(Me.chkExpandTasksonPrint, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbTimelineAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbAutoSize, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraTabPageControl4.SuspendLayout()
		CType(Me.cmbLegendAppearances, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cmbPrintColorStyle, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'UltraFormManager1
		'
		Me.UltraFormManager1.Form = Me
		Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
		Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'_Form1_UltraFormManager_Dock_Area_Left
		'
		Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
		Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
		Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
		Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 8
		resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
		Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
		'
		'_Form1_UltraFormManager_Dock_Area_Right
		'
		Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
		Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
		Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
		Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 8
		resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
		Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
		'
		'_Form1_UltraFormManager_Dock_Area_Top
		'
		Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
		Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
		Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
		resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
		Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
		'
		'_Form1_UltraFormManager_Dock_Area_Bottom
		'
		Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
		Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
		Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
		Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 8
		resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Bottom, "_Form1_UltraFormManager_Dock_Area_Bottom")
		Me._Form1_UltraFormManager_Dock_Area_Bottom.Name = "_Form1_UltraFormManager_Dock_Area_Bottom"
		'
		'MainPanel
		'
		'
		'MainPanel.ClientArea
		'
		Me.MainPanel.ClientArea.Controls.Add(Me.PanelCenter)
		Me.MainPanel.ClientArea.Controls.Add(Me.SplitterRight)
		Me.MainPanel.ClientArea.Controls.Add(Me.PanelRight)
		Me.MainPanel.ClientArea.Controls.Add(Me.SplitterTop)
		Me.MainPanel.ClientArea.Controls.Add(Me.PanelTop)
		resources.ApplyResources(Me.MainPanel, "MainPanel")
		Me.MainPanel.Name = "MainPanel"
		'
		'PanelCenter
		'
		'
		'PanelCenter.ClientArea
		'
		Me.PanelCenter.ClientArea.Controls.Add(Me.ultraGanttView1)
		resources.ApplyResources(Me.PanelCenter, "PanelCenter")
		Me.PanelCenter.Name = "PanelCenter"
		'
		'SplitterRight
		'
		Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.SplitterRight, "SplitterRight")
		Me.SplitterRight.Name = "SplitterRight"
		Me.SplitterRight.RestoreExtent = 240
		'
		'PanelRight
		'
		'
		'PanelRight.ClientArea
		'
		Me.PanelRight.ClientArea.Controls.Add(Me.btnPrintPreview)
		Me.PanelRight.ClientArea.Controls.Add(Me.ultraTabControl1)
		resources.ApplyResources(Me.PanelRight, "PanelRight")
		Me.PanelRight.Name = "PanelRight"
		'
		'SplitterTop
		'
		Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.SplitterTop, "SplitterTop")
		Me.SplitterTop.Name = "SplitterTop"
		Me.SplitterTop.RestoreExtent = 80
		'
		'PanelTop
		'
		'
		'PanelTop.ClientArea
		'
		Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
		resources.ApplyResources(Me.PanelTop, "PanelTop")
		Me.PanelTop.Name = "PanelTop"
		'
		'sampleInfo
		'
		Me.sampleInfo.BackColor = System.Drawing.Color.White
		resources.ApplyResources(Me.sampleInfo, "sampleInfo")
		Me.sampleInfo.Name = "sampleInfo"
		Me.sampleInfo.SampleCodeCSharp = Nothing
		Me.sampleInfo.SampleCodeVBasic = ""
		Me.sampleInfo.SampleDescription = "TODO: set sample description in code-behind"
		Me.sampleInfo.SampleTitle = "Code Sample Viewer"
		'
		'ultraGanttView1
		'
		resources.ApplyResources(Me.ultraGanttView1, "ultraGanttView1")
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Constraint").VisiblePosition = 6
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("ConstraintDateTime").VisiblePosition = 7
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Dependencies").VisiblePosition = 4
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Deadline").VisiblePosition = 8
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Duration").VisiblePosition = 1
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("EndDateTime").VisiblePosition = 3
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Milestone").VisiblePosition = 9
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Name").VisiblePosition = 0
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Notes").VisiblePosition = 10
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("PercentComplete").VisiblePosition = 11
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("Resources").VisiblePosition = 5
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("StartDateTime").VisiblePosition = 2
		Me.ultraGanttView1.GridSettings.ColumnSettings.GetValue("RowNumber").VisiblePosition = 12
		Me.ultraGanttView1.Name = "ultraGanttView1"
		Me.ultraGanttView1.VerticalSplitterMinimumResizeWidth = 10
		'
		'btnPrintPreview
		'
		resources.ApplyResources(Me.btnPrintPreview, "btnPrintPreview")
		Me.btnPrintPreview.Name = "btnPrintPreview"
		'
		'ultraTabControl1
		'
		resources.ApplyResources(Me.ultraTabControl1, "ultraTabControl1")
		Appearance1.BorderAlpha = Infragistics.Win.Alpha.Transparent
		Me.ultraTabControl1.Appearance = Appearance1
		Me.ultraTabControl1.Controls.Add(Me.ultraTabSharedControlsPage1)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl1)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl2)
		Me.ultraTabControl1.Controls.Add(Me.ultraTabPageControl4)
		Me.ultraTabControl1.Name = "ultraTabControl1"
		Me.ultraTabControl1.SharedControlsPage = Me.ultraTabSharedControlsPage1
		Me.ultraTabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
		Me.ultraTabControl1.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
		UltraTab1.Key = "LegendSettings"
		UltraTab1.TabPage = Me.ultraTabPageControl1
		resources.ApplyResources(UltraTab1, "ultraTab1")
		UltraTab1.ForceApplyResources = ""
		UltraTab4.Key = "Appearance"
		UltraTab4.TabPage = Me.ultraTabPageControl4
		resources.ApplyResources(UltraTab4, "ultraTab4")
		UltraTab4.ForceApplyResources = ""
		UltraTab2.Key = "SizeandScale"
		UltraTab2.TabPage = Me.ultraTabPageControl2
		resources.ApplyResources(UltraTab2, "ultraTab2")
		UltraTab2.ForceApplyResources = ""
		Me.ultraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4, UltraTab2})
		Me.ultraTabControl1.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
		'
		'ultraTabSharedControlsPage1
		'
		resources.ApplyResources(Me.ultraTabSharedControlsPage1, "ultraTabSharedControlsPage1")
		Me.ultraTabSharedControlsPage1.Name = "ultraTabSharedControlsPage1"
		'
		'ultraTabPageControl1
		'
		Me.ultraTabPageControl1.Controls.Add(Me.cmbTextRight)
		Me.ultraTabPageControl1.Controls.Add(Me.editDetailsAreaWidth)
		Me.ultraTabPageControl1.Controls.Add(Me.lblDetailsTextCenter)
		Me.ultraTabPageControl1.Controls.Add(Me.lblShowLegend)
		Me.ultraTabPageControl1.Controls.Add(Me.lblDetailsAreaWidth)
		Me.ultraTabPageControl1.Controls.Add(Me.lblDetailsTextRight)
		Me.ultraTabPageControl1.Controls.Add(Me.cmbTextCenter)
		Me.ultraTabPageControl1.Controls.Add(Me.cmbShowLegend)
		resources.ApplyResources(Me.ultraTabPageControl1, "ultraTabPageControl1")
		Me.ultraTabPageControl1.Name = "ultraTabPageControl1"
		'
		'cmbTextRight
		'
		resources.ApplyResources(Me.cmbTextRight, "cmbTextRight")
		Me.cmbTextRight.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.cmbTextRight.Name = "cmbTextRight"
		'
		'editDetailsAreaWidth
		'
		resources.ApplyResources(Me.editDetailsAreaWidth, "editDetailsAreaWidth")
		Me.editDetailsAreaWidth.Name = "editDetailsAreaWidth"
		Me.editDetailsAreaWidth.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		Me.editDetailsAreaWidth.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
		'
		'lblDetailsTextCenter
		'
		resources.ApplyResources(Me.lblDetailsTextCenter, "lblDetailsTextCenter")
		Me.lblDetailsTextCenter.Name = "lblDetailsTextCenter"
		'
		'lblShowLegend
		'
		resources.ApplyResources(Me.lblShowLegend, "lblShowLegend")
		Me.lblShowLegend.Name = "lblShowLegend"
		'
		'lblDetailsAreaWidth
		'
		resources.ApplyResources(Me.lblDetailsAreaWidth, "lblDetailsAreaWidth")
		Me.lblDetailsAreaWidth.Name = "lblDetailsAreaWidth"
		'
		'lblDetailsTextRight
		'
		resources.ApplyResources(Me.lblDetailsTextRight, "lblDetailsTextRight")
		Me.lblDetailsTextRight.Name = "lblDetailsTextRight"
		'
		'cmbTextCenter
		'
		resources.ApplyResources(Me.cmbTextCenter, "cmbTextCenter")
		Me.cmbTextCenter.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.cmbTextCenter.Name = "cmbTextCenter"
		'
		'cmbShowLegend
		'
		resources.ApplyResources(Me.cmbShowLegend, "cmbShowLegend")
		Me.cmbShowLegend.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.cmbShowLegend.Name = "cmbShowLegend"
		'
		'ultraTabPageControl2
		'
		Me.ultraTabPageControl2.Controls.Add(Me.chkExpandTasksonPrint)
		Me.ultraTabPageControl2.Controls.Add(Me.lblAutoSize)
		Me.ultraTabPageControl2.Controls.Add(Me.lblTimelineAutoSize)
		Me.ultraTabPageControl2.Controls.Add(Me.cmbTimelineAutoSize)
		Me.ultraTabPageControl2.Controls.Add(Me.cmbAutoSize)
		resources.ApplyResources(Me.ultraTabPageControl2, "ultraTabPageControl2")
		Me.ultraTabPageControl2.Name = "ultraTabPageControl2"
		'
		'chkExpandTasksonPrint
		'
		resources.ApplyResources(Me.chkExpandTasksonPrint, "chkExpandTasksonPrint")
		Me.chkExpandTasksonPrint.Name = "chkExpandTasksonPrint"
		'
		'lblAutoSize
		'
		resources.ApplyResources(Me.lblAutoSize, "lblAutoSize")
		Me.lblAutoSize.Name = "lblAutoSize"
		'
		'lblTimelineAutoSize
		'
		resources.ApplyResources(Me.lblTimelineAutoSize, "lblTimelineAutoSize")
		Me.lblTimelineAutoSize.Name = "lblTimelineAutoSize"
		'
		'cmbTimelineAutoSize
		'
		resources.ApplyResources(Me.cmbTimelineAutoSize, "cmbTimelineAutoSize")
		Me.cmbTimelineAutoSize.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.cmbTimelineAutoSize.Name = "cmbTimelineAutoSize"
		'
		'cmbAutoSize
		'
		resources.ApplyResources(Me.cmbAutoSize, "cmbAutoSize")
		Me.cmbAutoSize.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.cmbAutoSize.Name = "cmbAutoSize"
		'
		'ultraTabPageControl4
		'
		Me.ultraTabPageControl4.Controls.Add(Me.pgLegendAppearances)
		Me.ultraTabPageControl4.Controls.Add(Me.lblLegendAppearance)
		Me.ultraTabPageControl4.Controls.Add(Me.cmbLegendAppearances)
		Me.ultraTabPageControl4.Controls.Add(Me.lblPrintColorStyle)
		Me.ultraTabPageControl4.Controls.Add(Me.cmbPrintColorStyle)
		resources.ApplyResources(Me.ultraTabPageControl4, "ultraTabPageControl4")
		Me.ultraTabPageControl4.Name = "ultraTabPageControl4"
		'
		'pgLegendAppearances
		'
		resources.ApplyResources(Me.pgLegendAppearances, "pgLegendAppearances")
		Me.pgLegendAppearances.Name = "pgLegendAppearances"
		Me.pgLegendAppearances.ToolbarVisible = False
		'
		'lblLegendAppearance
		'
		resources.ApplyResources(Me.lblLegendAppearance, "lblLegendAppearance")
		Me.lblLegendAppearance.Name = "lblLegendAppearance"
		'
		'cmbLegendAppearances
		'
		resources.ApplyResources(Me.cmbLegendAppearances, "cmbLegendAppearances")
		Me.cmbLegendAppearances.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.cmbLegendAppearances.Name = "cmbLegendAppearances"
		'
		'lblPrintColorStyle
		'
		resources.ApplyResources(Me.lblPrintColorStyle, "lblPrintColorStyle")
		Me.lblPrintColorStyle.Name = "lblPrintColorStyle"
		'
		'cmbPrintColorStyle
		'
		resources.ApplyResources(Me.cmbPrintColorStyle, "cmbPrintColorStyle")
		Me.cmbPrintColorStyle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
		Me.cmbPrintColorStyle.Name = "cmbPrintColorStyle"
		'
		'ultraCalendarInfo1
		'
		Me.ultraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
		Me.ultraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
		'
		'ultraPrintPreviewDialog1
		'
		Me.ultraPrintPreviewDialog1.Name = "ultraPrintPreviewDialog1"
		'
		'PrintGanttView
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.Controls.Add(Me.MainPanel)
		Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
		Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
		Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
		Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
		Me.Name = "PrintGanttView"
		CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainPanel.ClientArea.ResumeLayout(False)
		Me.MainPanel.ResumeLayout(False)
		Me.PanelCenter.ClientArea.ResumeLayout(False)
		Me.PanelCenter.ResumeLayout(False)
		Me.PanelRight.ClientArea.ResumeLayout(False)
		Me.PanelRight.ResumeLayout(False)
		Me.PanelTop.ClientArea.ResumeLayout(False)
		Me.PanelTop.ResumeLayout(False)
		CType(Me.ultraGanttView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraTabControl1.ResumeLayout(False)
		Me.ultraTabPageControl1.ResumeLayout(False)
		Me.ultraTabPageControl1.PerformLayout()
		CType(Me.cmbTextRight, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.editDetailsAreaWidth, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbTextCenter, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbShowLegend, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraTabPageControl2.ResumeLayout(False)
		Me.ultraTabPageControl2.PerformLayout()
		CType(Me.chkExpandTasksonPrint, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbTimelineAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbAutoSize, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraTabPageControl4.ResumeLayout(False)
		Me.ultraTabPageControl4.PerformLayout()
		CType(Me.cmbLegendAppearances, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cmbPrintColorStyle, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents UltraFormManager1 As UltraWinForm.UltraFormManager
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As UltraWinForm.UltraFormDockArea
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As UltraWinForm.UltraFormDockArea
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As UltraWinForm.UltraFormDockArea
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As UltraWinForm.UltraFormDockArea
	Friend WithEvents MainPanel As UltraPanel
	Friend WithEvents SplitterTop As UltraSplitter
	Friend WithEvents PanelTop As UltraPanel
	Friend WithEvents SplitterRight As UltraSplitter
	Friend WithEvents PanelRight As UltraPanel
	Friend WithEvents PanelCenter As UltraPanel
	Friend WithEvents sampleInfo As Extension.SampleInfoControl
	Private WithEvents ultraGanttView1 As UltraGanttView
	Private WithEvents btnPrintPreview As UltraButton
	Private WithEvents ultraTabControl1 As UltraTabControl
	Private WithEvents ultraTabSharedControlsPage1 As UltraTabSharedControlsPage
	Private WithEvents ultraTabPageControl1 As UltraTabPageControl
	Private WithEvents cmbTextRight As UltraComboEditor
	Private WithEvents editDetailsAreaWidth As UltraNumericEditor
	Private WithEvents lblDetailsTextCenter As UltraLabel
	Private WithEvents lblShowLegend As UltraLabel
	Private WithEvents lblDetailsAreaWidth As UltraLabel
	Private WithEvents lblDetailsTextRight As UltraLabel
	Private WithEvents cmbTextCenter As UltraComboEditor
	Private WithEvents cmbShowLegend As UltraComboEditor
	Private WithEvents ultraTabPageControl2 As UltraTabPageControl
	Private WithEvents chkExpandTasksonPrint As UltraCheckEditor
	Private WithEvents lblAutoSize As UltraLabel
	Private WithEvents lblTimelineAutoSize As UltraLabel
	Private WithEvents cmbTimelineAutoSize As UltraComboEditor
	Private WithEvents cmbAutoSize As UltraComboEditor
	Private WithEvents ultraTabPageControl4 As UltraTabPageControl
	Private WithEvents pgLegendAppearances As PropertyGrid
	Private WithEvents lblLegendAppearance As UltraLabel
	Private WithEvents cmbLegendAppearances As UltraComboEditor
	Private WithEvents lblPrintColorStyle As UltraLabel
	Private WithEvents cmbPrintColorStyle As UltraComboEditor
	Private WithEvents ultraCalendarInfo1 As UltraCalendarInfo
	Private WithEvents ultraCalendarLook1 As UltraCalendarLook
	Private WithEvents ultraGanttViewPrintDocument1 As UltraGanttViewPrintDocument
	Private WithEvents ultraPrintPreviewDialog1 As UltraPrintPreviewDialog
End Class
