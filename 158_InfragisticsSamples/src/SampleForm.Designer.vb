<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Public Class SampleForm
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
        Me.SplitterTop = New Infragistics.Win.Misc.UltraSplitter()
        Me.PanelTop = New Infragistics.Win.Misc.UltraPanel()
        Me.sampleInfo = New Infragistics.Extension.SampleInfoControl()
        Me.tableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblLine = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraSparkline4 = New Infragistics.Win.DataVisualization.UltraSparkline()
        Me.ultraSparkline3 = New Infragistics.Win.DataVisualization.UltraSparkline()
        Me.ultraSparkline2 = New Infragistics.Win.DataVisualization.UltraSparkline()
        Me.ultraSparkline1 = New Infragistics.Win.DataVisualization.UltraSparkline()
        Me.lblArea = New Infragistics.Win.Misc.UltraLabel()
        Me.lblColumn = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWinLoss = New Infragistics.Win.Misc.UltraLabel()
        Me.tableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.utbMaxRange = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.utbMinRange = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblMaxRange = New Infragistics.Win.Misc.UltraLabel()
        Me.btnToggleMarkers = New Infragistics.Win.Misc.UltraButton()
        Me.lblMinRange = New Infragistics.Win.Misc.UltraLabel()
        Me.lblLineThickness = New Infragistics.Win.Misc.UltraLabel()
        Me.chkNormalRange = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.utbLineThickness = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblNormalRange = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMarkerSize = New Infragistics.Win.Misc.UltraLabel()
        Me.utbMarkerSize = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        CType(Me.UltraFormManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainPanel.ClientArea.SuspendLayout()
        Me.MainPanel.SuspendLayout()
        Me.PanelCenter.ClientArea.SuspendLayout()
        Me.PanelCenter.SuspendLayout()
        Me.PanelRight.ClientArea.SuspendLayout()
        Me.PanelRight.SuspendLayout()
        Me.PanelTop.ClientArea.SuspendLayout()
        Me.PanelTop.SuspendLayout()
        Me.tableLayoutPanel2.SuspendLayout()
        Me.tableLayoutPanel1.SuspendLayout()
        CType(Me.utbMaxRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbMinRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNormalRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbLineThickness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utbMarkerSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraFormManager1
        '
        Me.UltraFormManager1.Form = Me
        Me.UltraFormManager1.FormStyleSettings.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedThemedRectangular
        Me.UltraFormManager1.FormStyleSettings.Style = Infragistics.Win.UltraWinForm.UltraFormStyle.Standard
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
        Me.tableLayoutPanel2.Controls.Add(Me.lblLine, 1, 1)
        Me.tableLayoutPanel2.Controls.Add(Me.ultraSparkline4, 3, 5)
        Me.tableLayoutPanel2.Controls.Add(Me.ultraSparkline3, 1, 5)
        Me.tableLayoutPanel2.Controls.Add(Me.ultraSparkline2, 3, 2)
        Me.tableLayoutPanel2.Controls.Add(Me.ultraSparkline1, 1, 2)
        Me.tableLayoutPanel2.Controls.Add(Me.lblArea, 3, 1)
        Me.tableLayoutPanel2.Controls.Add(Me.lblColumn, 1, 4)
        Me.tableLayoutPanel2.Controls.Add(Me.lblWinLoss, 3, 4)
        Me.tableLayoutPanel2.Name = "tableLayoutPanel2"
        '
        'lblLine
        '
        resources.ApplyResources(Me.lblLine, "lblLine")
        resources.ApplyResources(Appearance1, "Appearance1")
        Me.lblLine.Appearance = Appearance1
        Me.lblLine.Name = "lblLine"
        '
        'ultraSparkline4
        '
        Me.ultraSparkline4.BackColor = System.Drawing.Color.White
        Me.ultraSparkline4.DisplayType = Infragistics.Win.DataVisualization.SparklineDisplayType.WinLoss
        resources.ApplyResources(Me.ultraSparkline4, "ultraSparkline4")
        Me.ultraSparkline4.LineThickness = 2.0R
        Me.ultraSparkline4.MarkerBrush = New Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(155, Byte), Integer)))
        Me.ultraSparkline4.MarkerSize = 3.0R
        Me.ultraSparkline4.Name = "ultraSparkline4"
        Me.ultraSparkline4.NormalRangeFill = New Infragistics.Win.DataVisualization.LinearGradientBrush(New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(0R, 0R)), New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(1.0R, 0R)), New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.White}, New Double() {0.0R, 1.0R})
        Me.ultraSparkline4.NormalRangeMaximum = 4.0R
        Me.ultraSparkline4.NormalRangeMinimum = 1.0R
        Me.ultraSparkline4.ValueMemberPath = "Value"
        '
        'ultraSparkline3
        '
        Me.ultraSparkline3.BackColor = System.Drawing.Color.White
        Me.ultraSparkline3.DisplayType = Infragistics.Win.DataVisualization.SparklineDisplayType.Column
        resources.ApplyResources(Me.ultraSparkline3, "ultraSparkline3")
        Me.ultraSparkline3.LineThickness = 2.0R
        Me.ultraSparkline3.MarkerBrush = New Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(125, Byte), Integer)))
        Me.ultraSparkline3.MarkerSize = 3.0R
        Me.ultraSparkline3.Name = "ultraSparkline3"
        Me.ultraSparkline3.NormalRangeFill = New Infragistics.Win.DataVisualization.LinearGradientBrush(New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(0R, 0R)), New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(1.0R, 0R)), New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.White}, New Double() {0.0R, 1.0R})
        Me.ultraSparkline3.NormalRangeMaximum = 4.0R
        Me.ultraSparkline3.NormalRangeMinimum = 1.0R
        Me.ultraSparkline3.ValueMemberPath = "Value"
        '
        'ultraSparkline2
        '
        Me.ultraSparkline2.BackColor = System.Drawing.Color.White
        Me.ultraSparkline2.DisplayType = Infragistics.Win.DataVisualization.SparklineDisplayType.Area
        resources.ApplyResources(Me.ultraSparkline2, "ultraSparkline2")
        Me.ultraSparkline2.LineThickness = 2.0R
        Me.ultraSparkline2.MarkerBrush = New Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(110, Byte), Integer)))
        Me.ultraSparkline2.MarkerSize = 3.0R
        Me.ultraSparkline2.Name = "ultraSparkline2"
        Me.ultraSparkline2.NormalRangeFill = New Infragistics.Win.DataVisualization.LinearGradientBrush(New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(0R, 0R)), New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(1.0R, 0R)), New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.White}, New Double() {0.0R, 1.0R})
        Me.ultraSparkline2.NormalRangeMaximum = 4.0R
        Me.ultraSparkline2.NormalRangeMinimum = 1.0R
        Me.ultraSparkline2.ValueMemberPath = "Value"
        '
        'ultraSparkline1
        '
        Me.ultraSparkline1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.ultraSparkline1, "ultraSparkline1")
        Me.ultraSparkline1.LineThickness = 2.0R
        Me.ultraSparkline1.MarkerBrush = New Infragistics.Win.DataVisualization.SolidColorBrush(System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(98, Byte), Integer)))
        Me.ultraSparkline1.MarkerSize = 3.0R
        Me.ultraSparkline1.Name = "ultraSparkline1"
        Me.ultraSparkline1.NormalRangeFill = New Infragistics.Win.DataVisualization.LinearGradientBrush(New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(0R, 0R)), New System.Nullable(Of Infragistics.Win.DataVisualization.Point)(New Infragistics.Win.DataVisualization.Point(1.0R, 0R)), New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.White}, New Double() {0.0R, 1.0R})
        Me.ultraSparkline1.NormalRangeMaximum = 4.0R
        Me.ultraSparkline1.NormalRangeMinimum = 1.0R
        Me.ultraSparkline1.ValueMemberPath = "Value"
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
        'tableLayoutPanel1
        '
        Me.tableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.tableLayoutPanel1, "tableLayoutPanel1")
        Me.tableLayoutPanel1.Controls.Add(Me.utbMaxRange, 3, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.utbMinRange, 3, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblMaxRange, 1, 9)
        Me.tableLayoutPanel1.Controls.Add(Me.btnToggleMarkers, 1, 11)
        Me.tableLayoutPanel1.Controls.Add(Me.lblMinRange, 1, 7)
        Me.tableLayoutPanel1.Controls.Add(Me.lblLineThickness, 1, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.chkNormalRange, 3, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.utbLineThickness, 3, 1)
        Me.tableLayoutPanel1.Controls.Add(Me.lblNormalRange, 1, 5)
        Me.tableLayoutPanel1.Controls.Add(Me.lblMarkerSize, 1, 3)
        Me.tableLayoutPanel1.Controls.Add(Me.utbMarkerSize, 3, 3)
        Me.tableLayoutPanel1.Name = "tableLayoutPanel1"
        '
        'utbMaxRange
        '
        resources.ApplyResources(Me.utbMaxRange, "utbMaxRange")
        Me.utbMaxRange.MaxValue = 9
        Me.utbMaxRange.MinValue = -2
        Me.utbMaxRange.Name = "utbMaxRange"
        Me.utbMaxRange.Padding = New System.Drawing.Size(1, 2)
        Me.utbMaxRange.Value = 4
        Me.utbMaxRange.ValueObject = CType(4, Object)
        '
        'utbMinRange
        '
        resources.ApplyResources(Me.utbMinRange, "utbMinRange")
        Me.utbMinRange.MaxValue = 9
        Me.utbMinRange.MinValue = -2
        Me.utbMinRange.Name = "utbMinRange"
        Me.utbMinRange.Padding = New System.Drawing.Size(1, 2)
        Me.utbMinRange.Value = 1
        Me.utbMinRange.ValueObject = CType(1, Object)
        '
        'lblMaxRange
        '
        resources.ApplyResources(Me.lblMaxRange, "lblMaxRange")
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.lblMaxRange.Appearance = Appearance5
        Me.lblMaxRange.Name = "lblMaxRange"
        '
        'btnToggleMarkers
        '
        Me.tableLayoutPanel1.SetColumnSpan(Me.btnToggleMarkers, 3)
        resources.ApplyResources(Me.btnToggleMarkers, "btnToggleMarkers")
        Me.btnToggleMarkers.Name = "btnToggleMarkers"
        Me.btnToggleMarkers.ShowFocusRect = False
        '
        'lblMinRange
        '
        resources.ApplyResources(Me.lblMinRange, "lblMinRange")
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.lblMinRange.Appearance = Appearance6
        Me.lblMinRange.Name = "lblMinRange"
        '
        'lblLineThickness
        '
        resources.ApplyResources(Me.lblLineThickness, "lblLineThickness")
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.lblLineThickness.Appearance = Appearance7
        Me.lblLineThickness.Name = "lblLineThickness"
        '
        'chkNormalRange
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.chkNormalRange.Appearance = Appearance8
        resources.ApplyResources(Me.chkNormalRange, "chkNormalRange")
        Me.chkNormalRange.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNormalRange.Name = "chkNormalRange"
        '
        'utbLineThickness
        '
        resources.ApplyResources(Me.utbLineThickness, "utbLineThickness")
        Me.utbLineThickness.MaxValue = 50
        Me.utbLineThickness.MinValue = 1
        Me.utbLineThickness.Name = "utbLineThickness"
        Me.utbLineThickness.Padding = New System.Drawing.Size(1, 2)
        Me.utbLineThickness.Value = 1
        Me.utbLineThickness.ValueObject = CType(1, Object)
        '
        'lblNormalRange
        '
        resources.ApplyResources(Me.lblNormalRange, "lblNormalRange")
        Me.lblNormalRange.Name = "lblNormalRange"
        '
        'lblMarkerSize
        '
        resources.ApplyResources(Me.lblMarkerSize, "lblMarkerSize")
        Me.lblMarkerSize.Name = "lblMarkerSize"
        '
        'utbMarkerSize
        '
        resources.ApplyResources(Me.utbMarkerSize, "utbMarkerSize")
        Me.utbMarkerSize.MinValue = 1
        Me.utbMarkerSize.Name = "utbMarkerSize"
        Me.utbMarkerSize.Padding = New System.Drawing.Size(1, 2)
        Me.utbMarkerSize.Value = 3
        Me.utbMarkerSize.ValueObject = CType(3, Object)
        '
        '$this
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
        Me.PanelTop.ClientArea.ResumeLayout(False)
        Me.PanelTop.ResumeLayout(False)
        Me.tableLayoutPanel2.ResumeLayout(False)
        Me.tableLayoutPanel2.PerformLayout()
        Me.tableLayoutPanel1.ResumeLayout(False)
        Me.tableLayoutPanel1.PerformLayout()
        CType(Me.utbMaxRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbMinRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNormalRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbLineThickness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utbMarkerSize, System.ComponentModel.ISupportInitialize).EndInit()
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
    Private WithEvents tableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblLine As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraSparkline4 As Infragistics.Win.DataVisualization.UltraSparkline
    Private WithEvents ultraSparkline3 As Infragistics.Win.DataVisualization.UltraSparkline
    Private WithEvents ultraSparkline2 As Infragistics.Win.DataVisualization.UltraSparkline
    Private WithEvents ultraSparkline1 As Infragistics.Win.DataVisualization.UltraSparkline
    Private WithEvents lblArea As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblColumn As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblWinLoss As Infragistics.Win.Misc.UltraLabel
    Private WithEvents tableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents utbMaxRange As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents utbMinRange As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblMaxRange As Infragistics.Win.Misc.UltraLabel
    Private WithEvents btnToggleMarkers As Infragistics.Win.Misc.UltraButton
    Private WithEvents lblMinRange As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblLineThickness As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chkNormalRange As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents utbLineThickness As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Private WithEvents lblNormalRange As Infragistics.Win.Misc.UltraLabel
    Private WithEvents lblMarkerSize As Infragistics.Win.Misc.UltraLabel
    Private WithEvents utbMarkerSize As Infragistics.Win.UltraWinEditors.UltraTrackBar

End Class
