<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SampleForm
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing Then
				If (Not (components) Is Nothing) Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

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

    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents checkHigh As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents checkLow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents checkLast As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents CheckAll As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents lblAll As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblNeg As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblLast As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblFirst As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblLow As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblHigh As Infragistics.Win.Misc.UltraLabel
    Private WithEvents checkFirst As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents checkNeg As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents tableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents ultraSparkline1 As Infragistics.Win.DataVisualization.UltraSparkline
    Private WithEvents ultraSparkline4 As Infragistics.Win.DataVisualization.UltraSparkline
    Private WithEvents ultraSparkline2 As Infragistics.Win.DataVisualization.UltraSparkline
    Private WithEvents ultraSparkline3 As Infragistics.Win.DataVisualization.UltraSparkline
    Private WithEvents lblLine As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblArea As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblColumn As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblWinLoss As Infragistics.Win.Misc.UltraLabel


	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SampleForm))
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
        Me.checkHigh = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkLow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkLast = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CheckAll = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblAll = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNeg = New Infragistics.Win.Misc.UltraLabel()
        Me.lblLast = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFirst = New Infragistics.Win.Misc.UltraLabel()
        Me.lblLow = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHigh = New Infragistics.Win.Misc.UltraLabel()
        Me.checkFirst = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.checkNeg = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.tableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ultraSparkline1 = New Infragistics.Win.DataVisualization.UltraSparkline()
        Me.ultraSparkline4 = New Infragistics.Win.DataVisualization.UltraSparkline()
        Me.ultraSparkline2 = New Infragistics.Win.DataVisualization.UltraSparkline()
        Me.ultraSparkline3 = New Infragistics.Win.DataVisualization.UltraSparkline()
        Me.lblLine = New Infragistics.Win.Misc.UltraLabel()
        Me.lblArea = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumn = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWinLoss = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.checkHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkLast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkFirst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkNeg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.tableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixedSize
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.TitledWindowLight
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
        Me.PanelCenter.ClientArea.Controls.Add(Me.tableLayoutPanel2)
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
        Me.tableLayoutPanel1.Controls.Add(Me.checkHigh, 3, 4)
        Me.tableLayoutPanel1.Controls.Add(Me.checkLow, 3, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.checkLast, 3, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.CheckAll, 3, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.lblAll, 1, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.lblNeg, 1, 10)
        Me.tableLayoutPanel1.Controls.Add(Me.lblLast, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.lblFirst, 1, 8)
        Me.tableLayoutPanel1.Controls.Add(Me.lblLow, 1, 6)
        Me.tableLayoutPanel1.Controls.Add(Me.lblHigh, 1, 4)
        Me.tableLayoutPanel1.Controls.Add(Me.checkFirst, 3, 8)
        Me.tableLayoutPanel1.Controls.Add(Me.checkNeg, 3, 10)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'checkHigh
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.checkHigh.Appearance = Appearance5
        resources.ApplyResources(Me.checkHigh, "checkHigh")
        Me.checkHigh.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.checkHigh.Name = "checkHigh"
        '
        'checkLow
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.checkLow.Appearance = Appearance6
        resources.ApplyResources(Me.checkLow, "checkLow")
        Me.checkLow.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.checkLow.Name = "checkLow"
        '
        'checkLast
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.checkLast.Appearance = Appearance7
        resources.ApplyResources(Me.checkLast, "checkLast")
        Me.checkLast.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.checkLast.Name = "checkLast"
        '
        'CheckAll
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.CheckAll.Appearance = Appearance8
        resources.ApplyResources(Me.CheckAll, "CheckAll")
        Me.CheckAll.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckAll.Name = "CheckAll"
        '
        'lblAll
        '
        resources.ApplyResources(Me.lblAll, "lblAll")
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.lblAll.Appearance = Appearance9
        Me.lblAll.Name = "lblAll"
        '
        'lblNeg
        '
        resources.ApplyResources(Me.lblNeg, "lblNeg")
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.lblNeg.Appearance = Appearance10
        Me.lblNeg.Name = "lblNeg"
        '
        'lblLast
        '
        resources.ApplyResources(Me.lblLast, "lblLast")
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.lblLast.Appearance = Appearance11
        Me.lblLast.Name = "lblLast"
        '
        'lblFirst
        '
        resources.ApplyResources(Me.lblFirst, "lblFirst")
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.lblFirst.Appearance = Appearance12
        Me.lblFirst.Name = "lblFirst"
        '
        'lblLow
        '
        resources.ApplyResources(Me.lblLow, "lblLow")
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.lblLow.Appearance = Appearance13
        Me.lblLow.Name = "lblLow"
        '
        'lblHigh
        '
        resources.ApplyResources(Me.lblHigh, "lblHigh")
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.lblHigh.Appearance = Appearance14
        Me.lblHigh.Name = "lblHigh"
        '
        'checkFirst
        '
        resources.ApplyResources(Appearance15, "Appearance15")
        Me.checkFirst.Appearance = Appearance15
        resources.ApplyResources(Me.checkFirst, "checkFirst")
        Me.checkFirst.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.checkFirst.Name = "checkFirst"
        '
        'checkNeg
        '
        resources.ApplyResources(Appearance16, "Appearance16")
        Me.checkNeg.Appearance = Appearance16
        resources.ApplyResources(Me.checkNeg, "checkNeg")
        Me.checkNeg.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.checkNeg.Name = "checkNeg"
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
        'tableLayoutPanel2
        '
        Me.tableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel2, "tableLayoutPanel2")
        Me.tableLayoutPanel2.Controls.Add(Me.ultraSparkline1, 1, 2)
        Me.tableLayoutPanel2.Controls.Add(Me.ultraSparkline4, 3, 5)
        Me.tableLayoutPanel2.Controls.Add(Me.ultraSparkline2, 3, 2)
        Me.tableLayoutPanel2.Controls.Add(Me.ultraSparkline3, 1, 5)
        Me.tableLayoutPanel2.Controls.Add(Me.lblLine, 1, 1)
        Me.tableLayoutPanel2.Controls.Add(Me.lblArea, 3, 1)
        Me.tableLayoutPanel2.Controls.Add(Me.lblColumn, 1, 4)
        Me.tableLayoutPanel2.Controls.Add(Me.lblWinLoss, 3, 4)
        Me.tableLayoutPanel2.Name = "tableLayoutPanel2"
        '
        'ultraSparkline1
        '
        Me.ultraSparkline1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraSparkline1, "ultraSparkline1")
        Me.ultraSparkline1.LineThickness = 2.0R
        Me.ultraSparkline1.Name = "ultraSparkline1"
        Me.ultraSparkline1.ValueMemberPath = "Value"
        '
        'ultraSparkline4
        '
        Me.ultraSparkline4.BackColor = System.Drawing.Color.White
        Me.ultraSparkline4.DisplayType = Infragistics.Win.DataVisualization.SparklineDisplayType.WinLoss
        resources.ApplyResources(Me.ultraSparkline4, "ultraSparkline4")
        Me.ultraSparkline4.LineThickness = 2.0R
        Me.ultraSparkline4.Name = "ultraSparkline4"
        Me.ultraSparkline4.ValueMemberPath = "Value"
        '
        'ultraSparkline2
        '
        Me.ultraSparkline2.BackColor = System.Drawing.Color.White
        Me.ultraSparkline2.DisplayType = Infragistics.Win.DataVisualization.SparklineDisplayType.Area
        resources.ApplyResources(Me.ultraSparkline2, "ultraSparkline2")
        Me.ultraSparkline2.LineThickness = 2.0R
        Me.ultraSparkline2.Name = "ultraSparkline2"
        Me.ultraSparkline2.ValueMemberPath = "Value"
        '
        'ultraSparkline3
        '
        Me.ultraSparkline3.BackColor = System.Drawing.Color.White
        Me.ultraSparkline3.DisplayType = Infragistics.Win.DataVisualization.SparklineDisplayType.Column
        resources.ApplyResources(Me.ultraSparkline3, "ultraSparkline3")
        Me.ultraSparkline3.LineThickness = 2.0R
        Me.ultraSparkline3.Name = "ultraSparkline3"
        Me.ultraSparkline3.ValueMemberPath = "Value"
        '
        'lblLine
        '
        resources.ApplyResources(Me.lblLine, "lblLine")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblLine.Appearance = Appearance1
        Me.lblLine.Name = "lblLine"
        '
        'lblArea
        '
        resources.ApplyResources(Me.lblArea, "lblArea")
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.lblArea.Appearance = Appearance2
        Me.lblArea.Name = "lblArea"
        '
        'lblColumn
        '
        resources.ApplyResources(Me.lblColumn, "lblColumn")
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.lblColumn.Appearance = Appearance3
        Me.lblColumn.Name = "lblColumn"
        '
        'lblWinLoss
        '
        resources.ApplyResources(Me.lblWinLoss, "lblWinLoss")
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.lblWinLoss.Appearance = Appearance4
        Me.lblWinLoss.Name = "lblWinLoss"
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
        Me.PanelRight.ClientArea.ResumeLayout(False)
        Me.PanelRight.ResumeLayout(False)
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.checkHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkLast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkFirst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkNeg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.tableLayoutPanel2.ResumeLayout(False)
        Me.tableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
