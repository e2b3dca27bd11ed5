<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SamplesForm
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesForm))
		Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
		Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
		Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
		Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
		Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
		Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
		Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.utbOpacity = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.cmbOutline = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.lblOpacity = New Infragistics.Win.Misc.UltraLabel()
		Me.lblTransitionDuration = New Infragistics.Win.Misc.UltraLabel()
		Me.utbThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.cmbBrush = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.lblThickness = New Infragistics.Win.Misc.UltraLabel()
		Me.chkUseInterpolation = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.lblOutline = New Infragistics.Win.Misc.UltraLabel()
		Me.utbTransitionDuration = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.chkPlotColumnSeries = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
		Me.lblUseInterpolation = New Infragistics.Win.Misc.UltraLabel()
		Me.lblPlotColumnSeries = New Infragistics.Win.Misc.UltraLabel()
		Me.lblBrush = New Infragistics.Win.Misc.UltraLabel()
		Me.ultraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
		Me._CardView_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._CardView_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me.PanelTop.ClientArea.SuspendLayout
		Me.PanelTop.SuspendLayout
		Me.PanelCenter.SuspendLayout
		Me.MainPanel.ClientArea.SuspendLayout
		Me.MainPanel.SuspendLayout
		Me.PanelRight.ClientArea.SuspendLayout
		Me.PanelRight.SuspendLayout
		Me.tableLayoutPanel1.SuspendLayout
		CType(Me.utbOpacity,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.cmbOutline,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.utbThickness,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.cmbBrush,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.chkUseInterpolation,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.utbTransitionDuration,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.chkPlotColumnSeries,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.ultraFormManager1,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'SplitterTop
		'
		Me.SplitterTop.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.SplitterTop, "SplitterTop")
		Me.SplitterTop.Name = "SplitterTop"
		Me.SplitterTop.RestoreExtent = 100
		'
		'PanelTop
		'
		Me.PanelTop.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		'
		'PanelTop.ClientArea
		'
		Me.PanelTop.ClientArea.Controls.Add(Me.sampleInfo)
		resources.ApplyResources(Me.PanelTop, "PanelTop")
		Me.PanelTop.Name = "PanelTop"
		Me.PanelTop.Tag = "Top"
		'
		'sampleInfo
		'
		resources.ApplyResources(Me.sampleInfo, "sampleInfo")
		Me.sampleInfo.BackColor = System.Drawing.Color.Transparent
		Me.sampleInfo.CodeViewerFilePathCS = Nothing
		Me.sampleInfo.CodeViewerFilePathVB = Nothing
		Me.sampleInfo.Name = "sampleInfo"
		Me.sampleInfo.SampleCodeCSharp = ""
		Me.sampleInfo.SampleCodeVBasic = ""
		Me.sampleInfo.SampleDescription = ""
		Me.sampleInfo.SampleTitle = "<span style='font-size:12pt;'>Code Viewer</span>"
		'
		'PanelCenter
		'
		Me.PanelCenter.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		resources.ApplyResources(Me.PanelCenter, "PanelCenter")
		Me.PanelCenter.Name = "PanelCenter"
		'
		'SplitterRight
		'
		Me.SplitterRight.BackColor = System.Drawing.SystemColors.Control
		resources.ApplyResources(Me.SplitterRight, "SplitterRight")
		Me.SplitterRight.Name = "SplitterRight"
		Me.SplitterRight.RestoreExtent = 250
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
		'PanelRight
		'
		Me.PanelRight.AutoScroll = true
		Me.PanelRight.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		'
		'PanelRight.ClientArea
		'
		Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel1)
		resources.ApplyResources(Me.PanelRight, "PanelRight")
		Me.PanelRight.Name = "PanelRight"
		'
		'tableLayoutPanel1
		'
		Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
		resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
		Me.tableLayoutPanel1.Controls.Add(Me.utbOpacity, 3, 7)
		Me.tableLayoutPanel1.Controls.Add(Me.cmbOutline, 3, 3)
		Me.tableLayoutPanel1.Controls.Add(Me.lblOpacity, 1, 7)
		Me.tableLayoutPanel1.Controls.Add(Me.lblTransitionDuration, 1, 9)
		Me.tableLayoutPanel1.Controls.Add(Me.utbThickness, 3, 5)
		Me.tableLayoutPanel1.Controls.Add(Me.cmbBrush, 3, 1)
		Me.tableLayoutPanel1.Controls.Add(Me.lblThickness, 1, 5)
		Me.tableLayoutPanel1.Controls.Add(Me.chkUseInterpolation, 3, 13)
		Me.tableLayoutPanel1.Controls.Add(Me.lblOutline, 1, 3)
		Me.tableLayoutPanel1.Controls.Add(Me.utbTransitionDuration, 3, 9)
		Me.tableLayoutPanel1.Controls.Add(Me.chkPlotColumnSeries, 3, 11)
		Me.tableLayoutPanel1.Controls.Add(Me.lblUseInterpolation, 1, 13)
		Me.tableLayoutPanel1.Controls.Add(Me.lblPlotColumnSeries, 1, 11)
		Me.tableLayoutPanel1.Controls.Add(Me.lblBrush, 1, 1)
		Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
		'
		'utbOpacity
		'
		resources.ApplyResources(Me.utbOpacity, "utbOpacity")
		Me.utbOpacity.Name = "utbOpacity"
		Me.utbOpacity.Padding = New System.Drawing.Size(1, 2)
		'
		'cmbOutline
		'
		resources.ApplyResources(Me.cmbOutline, "cmbOutline")
		Me.cmbOutline.Name = "cmbOutline"
		'
		'lblOpacity
		'
		resources.ApplyResources(Me.lblOpacity, "lblOpacity")
		resources.ApplyResources(appearance1, "Appearance1")
		Me.lblOpacity.Appearance = appearance1
		Me.lblOpacity.Name = "lblOpacity"
		'
		'lblTransitionDuration
		'
		resources.ApplyResources(Me.lblTransitionDuration, "lblTransitionDuration")
		resources.ApplyResources(appearance2, "Appearance2")
		Me.lblTransitionDuration.Appearance = appearance2
		Me.lblTransitionDuration.Name = "lblTransitionDuration"
		'
		'utbThickness
		'
		resources.ApplyResources(Me.utbThickness, "utbThickness")
		Me.utbThickness.Name = "utbThickness"
		Me.utbThickness.Padding = New System.Drawing.Size(1, 2)
		'
		'cmbBrush
		'
		resources.ApplyResources(Me.cmbBrush, "cmbBrush")
		Me.cmbBrush.Name = "cmbBrush"
		'
		'lblThickness
		'
		resources.ApplyResources(Me.lblThickness, "lblThickness")
		resources.ApplyResources(appearance3, "Appearance3")
		Me.lblThickness.Appearance = appearance3
		Me.lblThickness.Name = "lblThickness"
		'
		'chkUseInterpolation
		'
		resources.ApplyResources(appearance4, "Appearance4")
		Me.chkUseInterpolation.Appearance = appearance4
		resources.ApplyResources(Me.chkUseInterpolation, "chkUseInterpolation")
		Me.chkUseInterpolation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkUseInterpolation.Name = "chkUseInterpolation"
		'
		'lblOutline
		'
		resources.ApplyResources(Me.lblOutline, "lblOutline")
		resources.ApplyResources(appearance5, "Appearance5")
		Me.lblOutline.Appearance = appearance5
		Me.lblOutline.Name = "lblOutline"
		'
		'utbTransitionDuration
		'
		resources.ApplyResources(Me.utbTransitionDuration, "utbTransitionDuration")
		Me.utbTransitionDuration.Name = "utbTransitionDuration"
		Me.utbTransitionDuration.Padding = New System.Drawing.Size(1, 2)
		'
		'chkPlotColumnSeries
		'
		resources.ApplyResources(appearance6, "Appearance6")
		Me.chkPlotColumnSeries.Appearance = appearance6
		resources.ApplyResources(Me.chkPlotColumnSeries, "chkPlotColumnSeries")
		Me.chkPlotColumnSeries.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkPlotColumnSeries.Checked = true
		Me.chkPlotColumnSeries.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkPlotColumnSeries.Name = "chkPlotColumnSeries"
		'
		'lblUseInterpolation
		'
		resources.ApplyResources(Me.lblUseInterpolation, "lblUseInterpolation")
		resources.ApplyResources(appearance7, "Appearance7")
		Me.lblUseInterpolation.Appearance = appearance7
		Me.lblUseInterpolation.Name = "lblUseInterpolation"
		'
		'lblPlotColumnSeries
		'
		resources.ApplyResources(Me.lblPlotColumnSeries, "lblPlotColumnSeries")
		resources.ApplyResources(appearance8, "Appearance8")
		Me.lblPlotColumnSeries.Appearance = appearance8
		Me.lblPlotColumnSeries.Name = "lblPlotColumnSeries"
		'
		'lblBrush
		'
		resources.ApplyResources(Me.lblBrush, "lblBrush")
		resources.ApplyResources(appearance9, "Appearance9")
		Me.lblBrush.Appearance = appearance9
		Me.lblBrush.Name = "lblBrush"
		'
		'ultraFormManager1
		'
		Me.ultraFormManager1.Form = Me
		Me.ultraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
		Me.ultraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.WindowsVista
		Me.ultraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'_CardView_UltraFormManager_Dock_Area_Top
		'
		Me._CardView_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._CardView_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
		Me._CardView_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
		Me._CardView_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CardView_UltraFormManager_Dock_Area_Top.FormManager = Me.ultraFormManager1
		resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Top, "_CardView_UltraFormManager_Dock_Area_Top")
		Me._CardView_UltraFormManager_Dock_Area_Top.Name = "_CardView_UltraFormManager_Dock_Area_Top"
		'
		'_CardView_UltraFormManager_Dock_Area_Bottom
		'
		Me._CardView_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._CardView_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
		Me._CardView_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
		Me._CardView_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CardView_UltraFormManager_Dock_Area_Bottom.FormManager = Me.ultraFormManager1
		Me._CardView_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1
		resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Bottom, "_CardView_UltraFormManager_Dock_Area_Bottom")
		Me._CardView_UltraFormManager_Dock_Area_Bottom.Name = "_CardView_UltraFormManager_Dock_Area_Bottom"
		'
		'_CardView_UltraFormManager_Dock_Area_Left
		'
		Me._CardView_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._CardView_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
		Me._CardView_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
		Me._CardView_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CardView_UltraFormManager_Dock_Area_Left.FormManager = Me.ultraFormManager1
		Me._CardView_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1
		resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Left, "_CardView_UltraFormManager_Dock_Area_Left")
		Me._CardView_UltraFormManager_Dock_Area_Left.Name = "_CardView_UltraFormManager_Dock_Area_Left"
		'
		'_CardView_UltraFormManager_Dock_Area_Right
		'
		Me._CardView_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._CardView_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
		Me._CardView_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
		Me._CardView_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._CardView_UltraFormManager_Dock_Area_Right.FormManager = Me.ultraFormManager1
		Me._CardView_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1
		resources.ApplyResources(Me._CardView_UltraFormManager_Dock_Area_Right, "_CardView_UltraFormManager_Dock_Area_Right")
		Me._CardView_UltraFormManager_Dock_Area_Right.Name = "_CardView_UltraFormManager_Dock_Area_Right"
		'
		'$this
		'
		resources.ApplyResources(Me,"$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.Controls.Add(Me.MainPanel)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Left)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Right)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Top)
		Me.Controls.Add(Me._CardView_UltraFormManager_Dock_Area_Bottom)
		Me.Name = "SamplesForm"
		Me.PanelTop.ClientArea.ResumeLayout(false)
		Me.PanelTop.ClientArea.PerformLayout
		Me.PanelTop.ResumeLayout(false)
		Me.PanelCenter.ResumeLayout(false)
		Me.MainPanel.ClientArea.ResumeLayout(false)
		Me.MainPanel.ResumeLayout(false)
		Me.PanelRight.ClientArea.ResumeLayout(false)
		Me.PanelRight.ResumeLayout(false)
		Me.tableLayoutPanel1.ResumeLayout(false)
		Me.tableLayoutPanel1.PerformLayout
		CType(Me.utbOpacity,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.cmbOutline,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.utbThickness,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.cmbBrush,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.chkUseInterpolation,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.utbTransitionDuration,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.chkPlotColumnSeries,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.ultraFormManager1,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)

	End Sub

#Region "Controls"

	Private WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
	Private WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
	Private WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
	Private WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
	Private WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
	Private WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
	Private WithEvents ultraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Private WithEvents _CardView_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
	Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Private WithEvents utbOpacity As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents cmbOutline As Infragistics.Win.UltraWinEditors.UltraColorPicker
	Private WithEvents lblOpacity As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblTransitionDuration As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbThickness As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents cmbBrush As Infragistics.Win.UltraWinEditors.UltraColorPicker
	Private WithEvents lblThickness As Infragistics.Win.Misc.UltraLabel
	Private WithEvents chkUseInterpolation As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private WithEvents lblOutline As Infragistics.Win.Misc.UltraLabel
	Private WithEvents utbTransitionDuration As Infragistics.Win.UltraWinEditors.UltraTrackBar
	Private WithEvents chkPlotColumnSeries As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Private WithEvents lblUseInterpolation As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblPlotColumnSeries As Infragistics.Win.Misc.UltraLabel
	Private WithEvents lblBrush As Infragistics.Win.Misc.UltraLabel
#End Region ' Controls
End Class
