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
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SamplesForm))
		Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
		Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
		Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
		Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
		Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
		Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
		Me.utbMinorTickmarkTickCount = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblMinorTickmarkStrokeThickness = New Infragistics.Win.Misc.UltraLabel()
		Me.lblMinorTickmarkTickCount = New Infragistics.Win.Misc.UltraLabel()
		Me.lblMinorTickmarkEndExtent = New Infragistics.Win.Misc.UltraLabel()
		Me.lblMinorTickmarkStartExtent = New Infragistics.Win.Misc.UltraLabel()
		Me.utbMinorTickmarkEndExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.utbMinorTickmarkStrokeThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.utbMinorTickmarkStartExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.ucpMinorTickmarkBrush = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.ucpTickmarkBrush = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
		Me.lblMinorTickmarkBrush = New Infragistics.Win.Misc.UltraLabel()
		Me.lblTickmarkBrush = New Infragistics.Win.Misc.UltraLabel()
		Me.gbxBrushes = New Infragistics.Win.Misc.UltraGroupBox()
		Me.gbxMinorTickmarkSizingProperties = New Infragistics.Win.Misc.UltraGroupBox()
		Me.utbTickmarkStrokeThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblTickmarkStrokeThickness = New Infragistics.Win.Misc.UltraLabel()
		Me.utbTickmarkEndExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblTickmarkEndExtent = New Infragistics.Win.Misc.UltraLabel()
		Me.utbTickmarkStartExtent = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
		Me.lblTickmarkStartExtent = New Infragistics.Win.Misc.UltraLabel()
		Me.btnResetToOriginalValues = New Infragistics.Win.Misc.UltraButton()
		Me.gbxTickmarkSizingProperties = New Infragistics.Win.Misc.UltraGroupBox()
		Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
		Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
		Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
		CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MainPanel.ClientArea.SuspendLayout()
		Me.MainPanel.SuspendLayout()
		Me.PanelCenter.SuspendLayout()
		Me.PanelRight.ClientArea.SuspendLayout()
		Me.PanelRight.SuspendLayout()
		Me.tableLayoutPanel1.SuspendLayout()
		CType(Me.utbMinorTickmarkTickCount, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbMinorTickmarkEndExtent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbMinorTickmarkStrokeThickness, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbMinorTickmarkStartExtent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpMinorTickmarkBrush, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ucpTickmarkBrush, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gbxBrushes, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gbxMinorTickmarkSizingProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbTickmarkStrokeThickness, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbTickmarkEndExtent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.utbTickmarkStartExtent, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gbxTickmarkSizingProperties, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PanelTop.ClientArea.SuspendLayout()
		Me.PanelTop.SuspendLayout()
		Me.SuspendLayout()
		'
		'UltraFormManager1
		'
		Me.UltraFormManager1.Form = Me
		Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardWithRibbon
		Me.UltraFormManager1.FormStyleSettings.Style = CType(9, Infragistics.Win.UltraWinForm.UltraFormStyle)
		Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
		'
		'_Form1_UltraFormManager_Dock_Area_Left
		'
		Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb((CType((CType(255, Byte)), Integer)), (CType((CType(255, Byte)), Integer)), (CType((CType(255, Byte)), Integer)))
		Me._Form1_UltraFormManager_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Left
		Me._Form1_UltraFormManager_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Form1_UltraFormManager_Dock_Area_Left.FormManager = Me.UltraFormManager1
		Me._Form1_UltraFormManager_Dock_Area_Left.InitialResizeAreaExtent = 1
		resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Left, "_Form1_UltraFormManager_Dock_Area_Left")
		Me._Form1_UltraFormManager_Dock_Area_Left.Name = "_Form1_UltraFormManager_Dock_Area_Left"
		'
		'_Form1_UltraFormManager_Dock_Area_Right
		'
		Me._Form1_UltraFormManager_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb((CType((CType(255, Byte)), Integer)), (CType((CType(255, Byte)), Integer)), (CType((CType(255, Byte)), Integer)))
		Me._Form1_UltraFormManager_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Right
		Me._Form1_UltraFormManager_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Form1_UltraFormManager_Dock_Area_Right.FormManager = Me.UltraFormManager1
		Me._Form1_UltraFormManager_Dock_Area_Right.InitialResizeAreaExtent = 1
		resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Right, "_Form1_UltraFormManager_Dock_Area_Right")
		Me._Form1_UltraFormManager_Dock_Area_Right.Name = "_Form1_UltraFormManager_Dock_Area_Right"
		'
		'_Form1_UltraFormManager_Dock_Area_Top
		'
		Me._Form1_UltraFormManager_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb((CType((CType(255, Byte)), Integer)), (CType((CType(255, Byte)), Integer)), (CType((CType(255, Byte)), Integer)))
		Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
		Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
		resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
		Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
		'
		'_Form1_UltraFormManager_Dock_Area_Bottom
		'
		Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb((CType((CType(255, Byte)), Integer)), (CType((CType(255, Byte)), Integer)), (CType((CType(255, Byte)), Integer)))
		Me._Form1_UltraFormManager_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Bottom
		Me._Form1_UltraFormManager_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Form1_UltraFormManager_Dock_Area_Bottom.FormManager = Me.UltraFormManager1
		Me._Form1_UltraFormManager_Dock_Area_Bottom.InitialResizeAreaExtent = 1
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
		Me.PanelRight.ClientArea.Controls.Add(Me.tableLayoutPanel1)
		resources.ApplyResources(Me.PanelRight, "PanelRight")
		Me.PanelRight.Name = "PanelRight"
		'
		'tableLayoutPanel1
		'
		Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
		resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
		Me.tableLayoutPanel1.Controls.Add(Me.utbMinorTickmarkTickCount, 3, 16)
		Me.tableLayoutPanel1.Controls.Add(Me.lblMinorTickmarkStrokeThickness, 1, 17)
		Me.tableLayoutPanel1.Controls.Add(Me.lblMinorTickmarkTickCount, 1, 16)
		Me.tableLayoutPanel1.Controls.Add(Me.lblMinorTickmarkEndExtent, 1, 15)
		Me.tableLayoutPanel1.Controls.Add(Me.lblMinorTickmarkStartExtent, 1, 14)
		Me.tableLayoutPanel1.Controls.Add(Me.utbMinorTickmarkEndExtent, 3, 15)
		Me.tableLayoutPanel1.Controls.Add(Me.utbMinorTickmarkStrokeThickness, 3, 17)
		Me.tableLayoutPanel1.Controls.Add(Me.utbMinorTickmarkStartExtent, 3, 14)
		Me.tableLayoutPanel1.Controls.Add(Me.ucpMinorTickmarkBrush, 3, 21)
		Me.tableLayoutPanel1.Controls.Add(Me.ucpTickmarkBrush, 3, 20)
		Me.tableLayoutPanel1.Controls.Add(Me.lblMinorTickmarkBrush, 1, 21)
		Me.tableLayoutPanel1.Controls.Add(Me.lblTickmarkBrush, 1, 20)
		Me.tableLayoutPanel1.Controls.Add(Me.gbxBrushes, 1, 19)
		Me.tableLayoutPanel1.Controls.Add(Me.gbxMinorTickmarkSizingProperties, 1, 13)
		Me.tableLayoutPanel1.Controls.Add(Me.utbTickmarkStrokeThickness, 3, 8)
		Me.tableLayoutPanel1.Controls.Add(Me.lblTickmarkStrokeThickness, 1, 8)
		Me.tableLayoutPanel1.Controls.Add(Me.utbTickmarkEndExtent, 3, 6)
		Me.tableLayoutPanel1.Controls.Add(Me.lblTickmarkEndExtent, 1, 6)
		Me.tableLayoutPanel1.Controls.Add(Me.utbTickmarkStartExtent, 3, 4)
		Me.tableLayoutPanel1.Controls.Add(Me.lblTickmarkStartExtent, 1, 4)
		Me.tableLayoutPanel1.Controls.Add(Me.btnResetToOriginalValues, 1, 25)
		Me.tableLayoutPanel1.Controls.Add(Me.gbxTickmarkSizingProperties, 1, 1)
		Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
		'
		'utbMinorTickmarkTickCount
		'
		resources.ApplyResources(Me.utbMinorTickmarkTickCount, "utbMinorTickmarkTickCount")
		Me.utbMinorTickmarkTickCount.Name = "utbMinorTickmarkTickCount"
		Me.utbMinorTickmarkTickCount.Padding = New System.Drawing.Size(1, 2)
		'
		'lblMinorTickmarkStrokeThickness
		'
		resources.ApplyResources(Me.lblMinorTickmarkStrokeThickness, "lblMinorTickmarkStrokeThickness")
		resources.ApplyResources(Appearance1, "Appearance1")
		Me.lblMinorTickmarkStrokeThickness.Appearance = Appearance1
		Me.lblMinorTickmarkStrokeThickness.Name = "lblMinorTickmarkStrokeThickness"
		'
		'lblMinorTickmarkTickCount
		'
		resources.ApplyResources(Me.lblMinorTickmarkTickCount, "lblMinorTickmarkTickCount")
		resources.ApplyResources(Appearance2, "Appearance2")
		Me.lblMinorTickmarkTickCount.Appearance = Appearance2
		Me.lblMinorTickmarkTickCount.Name = "lblMinorTickmarkTickCount"
		'
		'lblMinorTickmarkEndExtent
		'
		resources.ApplyResources(Me.lblMinorTickmarkEndExtent, "lblMinorTickmarkEndExtent")
		resources.ApplyResources(Appearance3, "Appearance3")
		Me.lblMinorTickmarkEndExtent.Appearance = Appearance3
		Me.lblMinorTickmarkEndExtent.Name = "lblMinorTickmarkEndExtent"
		'
		'lblMinorTickmarkStartExtent
		'
		resources.ApplyResources(Me.lblMinorTickmarkStartExtent, "lblMinorTickmarkStartExtent")
		resources.ApplyResources(Appearance4, "Appearance4")
		Me.lblMinorTickmarkStartExtent.Appearance = Appearance4
		Me.lblMinorTickmarkStartExtent.Name = "lblMinorTickmarkStartExtent"
		'
		'utbMinorTickmarkEndExtent
		'
		resources.ApplyResources(Me.utbMinorTickmarkEndExtent, "utbMinorTickmarkEndExtent")
		Me.utbMinorTickmarkEndExtent.MaxValue = 100
		Me.utbMinorTickmarkEndExtent.Name = "utbMinorTickmarkEndExtent"
		Me.utbMinorTickmarkEndExtent.Padding = New System.Drawing.Size(1, 2)
		'
		'utbMinorTickmarkStrokeThickness
		'
		resources.ApplyResources(Me.utbMinorTickmarkStrokeThickness, "utbMinorTickmarkStrokeThickness")
		Me.utbMinorTickmarkStrokeThickness.Name = "utbMinorTickmarkStrokeThickness"
		Me.utbMinorTickmarkStrokeThickness.Padding = New System.Drawing.Size(1, 2)
		'
		'utbMinorTickmarkStartExtent
		'
		resources.ApplyResources(Me.utbMinorTickmarkStartExtent, "utbMinorTickmarkStartExtent")
		Me.utbMinorTickmarkStartExtent.MaxValue = 100
		Me.utbMinorTickmarkStartExtent.Name = "utbMinorTickmarkStartExtent"
		Me.utbMinorTickmarkStartExtent.Padding = New System.Drawing.Size(1, 2)
		'
		'ucpMinorTickmarkBrush
		'
		resources.ApplyResources(Me.ucpMinorTickmarkBrush, "ucpMinorTickmarkBrush")
		Me.ucpMinorTickmarkBrush.Name = "ucpMinorTickmarkBrush"
		'
		'ucpTickmarkBrush
		'
		resources.ApplyResources(Me.ucpTickmarkBrush, "ucpTickmarkBrush")
		Me.ucpTickmarkBrush.Name = "ucpTickmarkBrush"
		'
		'lblMinorTickmarkBrush
		'
		resources.ApplyResources(Me.lblMinorTickmarkBrush, "lblMinorTickmarkBrush")
		resources.ApplyResources(Appearance5, "Appearance5")
		Me.lblMinorTickmarkBrush.Appearance = Appearance5
		Me.lblMinorTickmarkBrush.Name = "lblMinorTickmarkBrush"
		'
		'lblTickmarkBrush
		'
		resources.ApplyResources(Me.lblTickmarkBrush, "lblTickmarkBrush")
		resources.ApplyResources(Appearance6, "Appearance6")
		Me.lblTickmarkBrush.Appearance = Appearance6
		Me.lblTickmarkBrush.Name = "lblTickmarkBrush"
		'
		'gbxBrushes
		'
		Me.gbxBrushes.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
		Me.tableLayoutPanel1.SetColumnSpan(Me.gbxBrushes, 3)
		resources.ApplyResources(Me.gbxBrushes, "gbxBrushes")
		Me.gbxBrushes.Name = "gbxBrushes"
		'
		'gbxMinorTickmarkSizingProperties
		'
		Me.gbxMinorTickmarkSizingProperties.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
		Me.tableLayoutPanel1.SetColumnSpan(Me.gbxMinorTickmarkSizingProperties, 3)
		resources.ApplyResources(Me.gbxMinorTickmarkSizingProperties, "gbxMinorTickmarkSizingProperties")
		Me.gbxMinorTickmarkSizingProperties.Name = "gbxMinorTickmarkSizingProperties"
		'
		'utbTickmarkStrokeThickness
		'
		resources.ApplyResources(Me.utbTickmarkStrokeThickness, "utbTickmarkStrokeThickness")
		Me.utbTickmarkStrokeThickness.Name = "utbTickmarkStrokeThickness"
		Me.utbTickmarkStrokeThickness.Padding = New System.Drawing.Size(1, 2)
		'
		'lblTickmarkStrokeThickness
		'
		resources.ApplyResources(Me.lblTickmarkStrokeThickness, "lblTickmarkStrokeThickness")
		resources.ApplyResources(Appearance7, "Appearance7")
		Me.lblTickmarkStrokeThickness.Appearance = Appearance7
		Me.lblTickmarkStrokeThickness.Name = "lblTickmarkStrokeThickness"
		'
		'utbTickmarkEndExtent
		'
		resources.ApplyResources(Me.utbTickmarkEndExtent, "utbTickmarkEndExtent")
		Me.utbTickmarkEndExtent.MaxValue = 100
		Me.utbTickmarkEndExtent.Name = "utbTickmarkEndExtent"
		Me.utbTickmarkEndExtent.Padding = New System.Drawing.Size(1, 2)
		'
		'lblTickmarkEndExtent
		'
		resources.ApplyResources(Me.lblTickmarkEndExtent, "lblTickmarkEndExtent")
		resources.ApplyResources(Appearance8, "Appearance8")
		Me.lblTickmarkEndExtent.Appearance = Appearance8
		Me.lblTickmarkEndExtent.Name = "lblTickmarkEndExtent"
		'
		'utbTickmarkStartExtent
		'
		resources.ApplyResources(Me.utbTickmarkStartExtent, "utbTickmarkStartExtent")
		Me.utbTickmarkStartExtent.MaxValue = 100
		Me.utbTickmarkStartExtent.Name = "utbTickmarkStartExtent"
		Me.utbTickmarkStartExtent.Padding = New System.Drawing.Size(1, 2)
		'
		'lblTickmarkStartExtent
		'
		resources.ApplyResources(Me.lblTickmarkStartExtent, "lblTickmarkStartExtent")
		resources.ApplyResources(Appearance9, "Appearance9")
		Me.lblTickmarkStartExtent.Appearance = Appearance9
		Me.lblTickmarkStartExtent.Name = "lblTickmarkStartExtent"
		'
		'btnResetToOriginalValues
		'
		Me.tableLayoutPanel1.SetColumnSpan(Me.btnResetToOriginalValues, 3)
		resources.ApplyResources(Me.btnResetToOriginalValues, "btnResetToOriginalValues")
		Me.btnResetToOriginalValues.Name = "btnResetToOriginalValues"
		Me.btnResetToOriginalValues.ShowFocusRect = False
		'
		'gbxTickmarkSizingProperties
		'
		Me.gbxTickmarkSizingProperties.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
		Me.tableLayoutPanel1.SetColumnSpan(Me.gbxTickmarkSizingProperties, 3)
		resources.ApplyResources(Me.gbxTickmarkSizingProperties, "gbxTickmarkSizingProperties")
		Me.gbxTickmarkSizingProperties.Name = "gbxTickmarkSizingProperties"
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
		Me.sampleInfo.CodeViewerFilePathCS = Nothing
		Me.sampleInfo.CodeViewerFilePathVB = Nothing
		resources.ApplyResources(Me.sampleInfo, "sampleInfo")
		Me.sampleInfo.Name = "sampleInfo"
		Me.sampleInfo.SampleCodeCSharp = Nothing
		Me.sampleInfo.SampleCodeVBasic = ""
		Me.sampleInfo.SampleDescription = ""
		Me.sampleInfo.SampleTitle = "Code Sample Viewer"
		'
		'SamplesForm
		'
		resources.ApplyResources(Me, "$this")
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.Controls.Add(Me.MainPanel)
		Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
		Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
		Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
		Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
		Me.Name = "SamplesForm"
		CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MainPanel.ClientArea.ResumeLayout(False)
		Me.MainPanel.ResumeLayout(False)
		Me.PanelCenter.ResumeLayout(False)
		Me.PanelRight.ClientArea.ResumeLayout(False)
		Me.PanelRight.ResumeLayout(False)
		Me.tableLayoutPanel1.ResumeLayout(False)
		Me.tableLayoutPanel1.PerformLayout()
		CType(Me.utbMinorTickmarkTickCount, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbMinorTickmarkEndExtent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbMinorTickmarkStrokeThickness, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbMinorTickmarkStartExtent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ucpMinorTickmarkBrush, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ucpTickmarkBrush, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gbxBrushes, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gbxMinorTickmarkSizingProperties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbTickmarkStrokeThickness, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbTickmarkEndExtent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.utbTickmarkStartExtent, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gbxTickmarkSizingProperties, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PanelTop.ClientArea.ResumeLayout(False)
		Me.PanelTop.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents UltraFormManager1 As Win.UltraWinForm.UltraFormManager
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Win.UltraWinForm.UltraFormDockArea
	Friend WithEvents MainPanel As Win.Misc.UltraPanel
	Friend WithEvents SplitterTop As Win.Misc.UltraSplitter
	Friend WithEvents PanelTop As Win.Misc.UltraPanel
	Friend WithEvents SplitterRight As Win.Misc.UltraSplitter
	Friend WithEvents PanelRight As Win.Misc.UltraPanel
	Friend WithEvents PanelCenter As Win.Misc.UltraPanel
	Friend WithEvents sampleInfo As Extension.SampleInfoControl
	Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Private WithEvents utbMinorTickmarkTickCount As Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblMinorTickmarkStrokeThickness As Win.Misc.UltraLabel
	Private WithEvents lblMinorTickmarkTickCount As Win.Misc.UltraLabel
	Private WithEvents lblMinorTickmarkEndExtent As Win.Misc.UltraLabel
	Private WithEvents lblMinorTickmarkStartExtent As Win.Misc.UltraLabel
	Private WithEvents utbMinorTickmarkEndExtent As Win.UltraWinEditors.UltraTrackBar
	Private WithEvents utbMinorTickmarkStrokeThickness As Win.UltraWinEditors.UltraTrackBar
	Private WithEvents utbMinorTickmarkStartExtent As Win.UltraWinEditors.UltraTrackBar
	Private WithEvents ucpMinorTickmarkBrush As Win.UltraWinEditors.UltraColorPicker
	Private WithEvents ucpTickmarkBrush As Win.UltraWinEditors.UltraColorPicker
	Private WithEvents lblMinorTickmarkBrush As Win.Misc.UltraLabel
	Private WithEvents lblTickmarkBrush As Win.Misc.UltraLabel
	Private WithEvents gbxBrushes As Win.Misc.UltraGroupBox
	Private WithEvents gbxMinorTickmarkSizingProperties As Win.Misc.UltraGroupBox
	Private WithEvents utbTickmarkStrokeThickness As Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblTickmarkStrokeThickness As Win.Misc.UltraLabel
	Private WithEvents utbTickmarkEndExtent As Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblTickmarkEndExtent As Win.Misc.UltraLabel
	Private WithEvents utbTickmarkStartExtent As Win.UltraWinEditors.UltraTrackBar
	Private WithEvents lblTickmarkStartExtent As Win.Misc.UltraLabel
	Private WithEvents btnResetToOriginalValues As Win.Misc.UltraButton
	Private WithEvents gbxTickmarkSizingProperties As Win.Misc.UltraGroupBox

End Class
