<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SampleForm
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
           Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
           Me.UltraFormManager1 = New Infragistics.Win.UltraWinForm.UltraFormManager(Me.components)
           Me._Form1_UltraFormManager_Dock_Area_Left = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
           Me._Form1_UltraFormManager_Dock_Area_Right = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
           Me._Form1_UltraFormManager_Dock_Area_Top = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
           Me._Form1_UltraFormManager_Dock_Area_Bottom = New Infragistics.Win.UltraWinForm.UltraFormDockArea()
           Me.MainPanel = New Infragistics.Win.Misc.UltraPanel()
           Me.PanelCenter = New Infragistics.Win.Misc.UltraPanel()
           Me.UltraCategoryChart1 = New Infragistics.Win.DataVisualization.UltraCategoryChart()
           Me.SplitterRight = New Infragistics.Win.Misc.UltraSplitter()
           Me.PanelRight = New Infragistics.Win.Misc.UltraPanel()
           Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
           Me.lblRotation = New Infragistics.Win.Misc.UltraLabel()
           Me.utbRotation = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
           Me.lblMargin = New Infragistics.Win.Misc.UltraLabel()
           Me.lblFontSize = New Infragistics.Win.Misc.UltraLabel()
           Me.utbFontSize = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
           Me.utbMargin = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
           Me.lblAlignment = New Infragistics.Win.Misc.UltraLabel()
           Me.cboAlignment = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
           Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
           Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
           Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
           CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
           Me.MainPanel.ClientArea.SuspendLayout()
           Me.MainPanel.SuspendLayout()
           Me.PanelCenter.ClientArea.SuspendLayout()
           Me.PanelCenter.SuspendLayout()
           CType(Me.UltraCategoryChart1, System.ComponentModel.ISupportInitialize).BeginInit()
           Me.PanelRight.ClientArea.SuspendLayout()
           Me.PanelRight.SuspendLayout()
           Me.tableLayoutPanel1.SuspendLayout()
           CType(Me.utbRotation, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.utbFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.utbMargin, System.ComponentModel.ISupportInitialize).BeginInit()
           CType(Me.cboAlignment, System.ComponentModel.ISupportInitialize).BeginInit()
           Me.PanelTop.ClientArea.SuspendLayout()
           Me.PanelTop.SuspendLayout()
           Me.SuspendLayout()
           '
           'UltraFormManager1
           '
           Me.UltraFormManager1.Form = Me
           Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedCornersWithThemedBackground
           Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Ribbon
           Me.UltraFormManager1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
           '
           '_Form1_UltraFormManager_Dock_Area_Left
           '
           Me._Form1_UltraFormManager_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
           Me._Form1_UltraFormManager_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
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
           Me._Form1_UltraFormManager_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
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
           Me._Form1_UltraFormManager_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
           Me._Form1_UltraFormManager_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinForm.DockedPosition.Top
           Me._Form1_UltraFormManager_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
           Me._Form1_UltraFormManager_Dock_Area_Top.FormManager = Me.UltraFormManager1
           resources.ApplyResources(Me._Form1_UltraFormManager_Dock_Area_Top, "_Form1_UltraFormManager_Dock_Area_Top")
           Me._Form1_UltraFormManager_Dock_Area_Top.Name = "_Form1_UltraFormManager_Dock_Area_Top"
           '
           '_Form1_UltraFormManager_Dock_Area_Bottom
           '
           Me._Form1_UltraFormManager_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
           Me._Form1_UltraFormManager_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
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
           '
           'PanelCenter.ClientArea
           '
           Me.PanelCenter.ClientArea.Controls.Add(Me.UltraCategoryChart1)
           resources.ApplyResources(Me.PanelCenter, "PanelCenter")
           Me.PanelCenter.Name = "PanelCenter"
           '
           'UltraCategoryChart1
           '
           Me.UltraCategoryChart1.BackColor = System.Drawing.Color.White
           Me.UltraCategoryChart1.ChartType = Infragistics.Win.DataVisualization.CategoryChartType.Column
           resources.ApplyResources(Me.UltraCategoryChart1, "UltraCategoryChart1")
           Me.UltraCategoryChart1.Name = "UltraCategoryChart1"
           Me.UltraCategoryChart1.YAxisTitle = "Terawatt Hours (TWh)"
           Me.UltraCategoryChart1.YAxisTitleAngle = -90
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
           Me.tableLayoutPanel1.Controls.Add(Me.lblRotation, 1, 1)
           Me.tableLayoutPanel1.Controls.Add(Me.utbRotation, 3, 1)
           Me.tableLayoutPanel1.Controls.Add(Me.lblMargin, 1, 5)
           Me.tableLayoutPanel1.Controls.Add(Me.lblFontSize, 1, 3)
           Me.tableLayoutPanel1.Controls.Add(Me.utbFontSize, 3, 3)
           Me.tableLayoutPanel1.Controls.Add(Me.utbMargin, 3, 5)
           Me.tableLayoutPanel1.Controls.Add(Me.lblAlignment, 1, 7)
           Me.tableLayoutPanel1.Controls.Add(Me.cboAlignment, 3, 7)
           Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
           '
           'lblRotation
           '
           resources.ApplyResources(Me.lblRotation, "lblRotation")
           Me.lblRotation.Name = "lblRotation"
           '
           'utbRotation
           '
           resources.ApplyResources(Me.utbRotation, "utbRotation")
           Me.utbRotation.MaxValue = 180
           Me.utbRotation.MinValue = -180
           Me.utbRotation.Name = "utbRotation"
           Me.utbRotation.Padding = New System.Drawing.Size(1, 2)
           Me.utbRotation.Value = -90
           Me.utbRotation.ValueObject = -90
           '
           'lblMargin
           '
           resources.ApplyResources(Me.lblMargin, "lblMargin")
           Me.lblMargin.Name = "lblMargin"
           '
           'lblFontSize
           '
           resources.ApplyResources(Me.lblFontSize, "lblFontSize")
           Me.lblFontSize.Name = "lblFontSize"
           '
           'utbFontSize
           '
           resources.ApplyResources(Me.utbFontSize, "utbFontSize")
           Me.utbFontSize.MaxValue = 20
           Me.utbFontSize.MinValue = 1
           Me.utbFontSize.Name = "utbFontSize"
           Me.utbFontSize.Padding = New System.Drawing.Size(1, 2)
           Me.utbFontSize.Value = 11
           Me.utbFontSize.ValueObject = 11
           '
           'utbMargin
           '
           resources.ApplyResources(Me.utbMargin, "utbMargin")
           Me.utbMargin.MaxValue = 20
           Me.utbMargin.MinValue = 1
           Me.utbMargin.Name = "utbMargin"
           Me.utbMargin.Padding = New System.Drawing.Size(1, 2)
           Me.utbMargin.Value = 1
           Me.utbMargin.ValueObject = 1
           '
           'lblAlignment
           '
           resources.ApplyResources(Me.lblAlignment, "lblAlignment")
           Me.lblAlignment.Name = "lblAlignment"
           '
           'cboAlignment
           '
           resources.ApplyResources(Me.cboAlignment, "cboAlignment")
           Me.cboAlignment.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
           Me.cboAlignment.Name = "cboAlignment"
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
           'SampleForm
           '
           resources.ApplyResources(Me, "$this")
           Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
           Me.Controls.Add(Me.MainPanel)
           Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Left)
           Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Right)
           Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Top)
           Me.Controls.Add(Me._Form1_UltraFormManager_Dock_Area_Bottom)
           Me.Name = "SampleForm"
           CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).EndInit()
           Me.MainPanel.ClientArea.ResumeLayout(False)
           Me.MainPanel.ResumeLayout(False)
           Me.PanelCenter.ClientArea.ResumeLayout(False)
           Me.PanelCenter.ResumeLayout(False)
           CType(Me.UltraCategoryChart1, System.ComponentModel.ISupportInitialize).EndInit()
           Me.PanelRight.ClientArea.ResumeLayout(False)
           Me.PanelRight.ResumeLayout(False)
           Me.tableLayoutPanel1.ResumeLayout(False)
           Me.tableLayoutPanel1.PerformLayout()
           CType(Me.utbRotation, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.utbFontSize, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.utbMargin, System.ComponentModel.ISupportInitialize).EndInit()
           CType(Me.cboAlignment, System.ComponentModel.ISupportInitialize).EndInit()
           Me.PanelTop.ClientArea.ResumeLayout(False)
           Me.PanelTop.ResumeLayout(False)
           Me.ResumeLayout(False)

       End Sub
       Friend WithEvents UltraFormManager1 As Infragistics.Win.UltraWinForm.UltraFormManager
       Friend WithEvents _Form1_UltraFormManager_Dock_Area_Left As Infragistics.Win.UltraWinForm.UltraFormDockArea
       Friend WithEvents _Form1_UltraFormManager_Dock_Area_Right As Infragistics.Win.UltraWinForm.UltraFormDockArea
       Friend WithEvents _Form1_UltraFormManager_Dock_Area_Top As Infragistics.Win.UltraWinForm.UltraFormDockArea
       Friend WithEvents _Form1_UltraFormManager_Dock_Area_Bottom As Infragistics.Win.UltraWinForm.UltraFormDockArea
       Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
       Friend WithEvents SplitterTop As Infragistics.Win.Misc.UltraSplitter
       Friend WithEvents PanelTop As Infragistics.Win.Misc.UltraPanel
       Friend WithEvents SplitterRight As Infragistics.Win.Misc.UltraSplitter
       Friend WithEvents PanelRight As Infragistics.Win.Misc.UltraPanel
       Friend WithEvents PanelCenter As Infragistics.Win.Misc.UltraPanel
       Friend WithEvents sampleInfo As Infragistics.Extension.SampleInfoControl
       Friend WithEvents UltraCategoryChart1 As Infragistics.Win.DataVisualization.UltraCategoryChart
       Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
       Private WithEvents lblRotation As Infragistics.Win.Misc.UltraLabel
       Private WithEvents utbRotation As Infragistics.Win.UltraWinEditors.UltraTrackBar
       Private WithEvents lblMargin As Infragistics.Win.Misc.UltraLabel
       Private WithEvents lblFontSize As Infragistics.Win.Misc.UltraLabel
       Private WithEvents utbFontSize As Infragistics.Win.UltraWinEditors.UltraTrackBar
       Private WithEvents utbMargin As Infragistics.Win.UltraWinEditors.UltraTrackBar
       Private WithEvents lblAlignment As Infragistics.Win.Misc.UltraLabel
       Private WithEvents cboAlignment As Infragistics.Win.UltraWinEditors.UltraComboEditor

   End Class
