Namespace Axis
Partial Class AxisLabelLayout

    Private components As System.ComponentModel.Container = Nothing
    Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Private panel1 As System.Windows.Forms.Panel
    Private ultraChart4 As Infragistics.Win.UltraWinChart.UltraChart
    Private ultraChart3 As Infragistics.Win.UltraWinChart.UltraChart
    Private ultraChart2 As Infragistics.Win.UltraWinChart.UltraChart
    Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
    Private panel2 As System.Windows.Forms.Panel
    Private splitter1 As System.Windows.Forms.Splitter
    Private panel3 As System.Windows.Forms.Panel
    Private panel4 As System.Windows.Forms.Panel
    Private splitter2 As System.Windows.Forms.Splitter
    Private panel5 As System.Windows.Forms.Panel
    Private panel6 As System.Windows.Forms.Panel
    Private splitter3 As System.Windows.Forms.Splitter
    Private panel7 As System.Windows.Forms.Panel
    Private tabControl1 As System.Windows.Forms.TabControl
    Private tabPage1 As System.Windows.Forms.TabPage
    Private tabPage2 As System.Windows.Forms.TabPage
    Private WithEvents tabPage3 As System.Windows.Forms.TabPage
    Private tabPage4 As System.Windows.Forms.TabPage
    Private ultraLabel5 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel4 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel7 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel6 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel2 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel8 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel9 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel10 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel11 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chart1_axisYLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart1_axisXSeriesLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart1_axisXLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart1_axisYExtent As System.Windows.Forms.TrackBar
    Private WithEvents chart1_axisXExtent As System.Windows.Forms.TrackBar
    Private WithEvents chart2_axisXSeriesLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart2_axisYExtent As System.Windows.Forms.TrackBar
    Private WithEvents chart2_axisXExtent As System.Windows.Forms.TrackBar
    Private WithEvents chart3_axisXSeriesLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart3_axisYExtent As System.Windows.Forms.TrackBar
    Private ultraLabel12 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chart3_axisXExtent As System.Windows.Forms.TrackBar
    Private ultraLabel13 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel14 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel15 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel16 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chart4_axisXSeriesLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart4_axisYExtent As System.Windows.Forms.TrackBar
    Private ultraLabel17 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chart4_axisXExtent As System.Windows.Forms.TrackBar
    Private ultraLabel18 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel19 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel20 As Infragistics.Win.Misc.UltraLabel
    Private ultraLabel21 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents chart2_axisYLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart2_axisXLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart3_axisYLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart3_axisXLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart4_axisYLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chart4_axisXLabelsLayoutBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	''' <summary> 
	''' Required method for Designer support - do not modify 
	''' the contents of this method with the code editor.
	''' </summary>
	Private Sub InitializeComponent()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(AxisLabelLayout))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement7 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement8 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement9 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement10 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement11 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement12 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement13 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement14 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement15 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement16 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement17 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement18 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement19 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement20 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement21 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement22 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement23 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement24 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement25 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement26 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.tabControl1 = New System.Windows.Forms.TabControl
        Me.tabPage1 = New System.Windows.Forms.TabPage
        Me.chart1_axisYLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart1_axisXSeriesLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart1_axisXLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart1_axisYExtent = New System.Windows.Forms.TrackBar
        Me.ultraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.chart1_axisXExtent = New System.Windows.Forms.TrackBar
        Me.ultraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.tabPage2 = New System.Windows.Forms.TabPage
        Me.chart2_axisYLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart2_axisXSeriesLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart2_axisXLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart2_axisYExtent = New System.Windows.Forms.TrackBar
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.chart2_axisXExtent = New System.Windows.Forms.TrackBar
        Me.ultraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.tabPage3 = New System.Windows.Forms.TabPage
        Me.chart3_axisYLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart3_axisXSeriesLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart3_axisXLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart3_axisYExtent = New System.Windows.Forms.TrackBar
        Me.ultraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.chart3_axisXExtent = New System.Windows.Forms.TrackBar
        Me.ultraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.tabPage4 = New System.Windows.Forms.TabPage
        Me.chart4_axisYLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart4_axisXSeriesLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart4_axisXLabelsLayoutBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chart4_axisYExtent = New System.Windows.Forms.TrackBar
        Me.ultraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.chart4_axisXExtent = New System.Windows.Forms.TrackBar
        Me.ultraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.panel1 = New System.Windows.Forms.Panel
        Me.panel3 = New System.Windows.Forms.Panel
        Me.panel7 = New System.Windows.Forms.Panel
        Me.ultraChart2 = New Infragistics.Win.UltraWinChart.UltraChart
        Me.splitter3 = New System.Windows.Forms.Splitter
        Me.panel6 = New System.Windows.Forms.Panel
        Me.ultraChart4 = New Infragistics.Win.UltraWinChart.UltraChart
        Me.splitter1 = New System.Windows.Forms.Splitter
        Me.panel2 = New System.Windows.Forms.Panel
        Me.panel5 = New System.Windows.Forms.Panel
        Me.ultraChart3 = New Infragistics.Win.UltraWinChart.UltraChart
        Me.splitter2 = New System.Windows.Forms.Splitter
        Me.panel4 = New System.Windows.Forms.Panel
        Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox1.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        Me.tabControl1.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        CType(Me.chart1_axisYLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart1_axisXSeriesLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart1_axisXLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart1_axisYExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart1_axisXExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage2.SuspendLayout()
        CType(Me.chart2_axisYLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart2_axisXSeriesLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart2_axisXLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart2_axisYExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart2_axisXExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage3.SuspendLayout()
        CType(Me.chart3_axisYLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart3_axisXSeriesLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart3_axisXLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart3_axisYExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart3_axisXExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPage4.SuspendLayout()
        CType(Me.chart4_axisYLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart4_axisXSeriesLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart4_axisXLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart4_axisYExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chart4_axisXExtent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel1.SuspendLayout()
        Me.panel3.SuspendLayout()
        Me.panel7.SuspendLayout()
        CType(Me.ultraChart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel6.SuspendLayout()
        CType(Me.ultraChart4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel2.SuspendLayout()
        Me.panel5.SuspendLayout()
        CType(Me.ultraChart3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel4.SuspendLayout()
        CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ultraExpandableGroupBox1
        '
        resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
        Me.ultraExpandableGroupBox1.ContentPadding.Bottom = 5
        Me.ultraExpandableGroupBox1.ContentPadding.Left = 5
        Me.ultraExpandableGroupBox1.ContentPadding.Right = 5
        Me.ultraExpandableGroupBox1.ContentPadding.Top = 5
        Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
        Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(680, 128)
        Me.ultraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
        Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.XP
        '
        'ultraExpandableGroupBoxPanel1
        '
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraLabel1)
        Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
        '
        'ultraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.ultraLabel1.Appearance = Appearance1
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraGroupBox1
        '
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Controls.Add(Me.tabControl1)
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'tabControl1
        '
        Me.tabControl1.Controls.Add(Me.tabPage1)
        Me.tabControl1.Controls.Add(Me.tabPage2)
        Me.tabControl1.Controls.Add(Me.tabPage3)
        Me.tabControl1.Controls.Add(Me.tabPage4)
        resources.ApplyResources(Me.tabControl1, "tabControl1")
        Me.tabControl1.Name = "tabControl1"
        Me.tabControl1.SelectedIndex = 0
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.chart1_axisYLabelsLayoutBehavior)
        Me.tabPage1.Controls.Add(Me.chart1_axisXSeriesLabelsLayoutBehavior)
        Me.tabPage1.Controls.Add(Me.chart1_axisXLabelsLayoutBehavior)
        Me.tabPage1.Controls.Add(Me.chart1_axisYExtent)
        Me.tabPage1.Controls.Add(Me.ultraLabel7)
        Me.tabPage1.Controls.Add(Me.chart1_axisXExtent)
        Me.tabPage1.Controls.Add(Me.ultraLabel6)
        Me.tabPage1.Controls.Add(Me.ultraLabel5)
        Me.tabPage1.Controls.Add(Me.ultraLabel4)
        Me.tabPage1.Controls.Add(Me.ultraLabel3)
        resources.ApplyResources(Me.tabPage1, "tabPage1")
        Me.tabPage1.Name = "tabPage1"
        '
        'chart1_axisYLabelsLayoutBehavior
        '
        Me.chart1_axisYLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart1_axisYLabelsLayoutBehavior, "chart1_axisYLabelsLayoutBehavior")
        Me.chart1_axisYLabelsLayoutBehavior.Name = "chart1_axisYLabelsLayoutBehavior"
        '
        'chart1_axisXSeriesLabelsLayoutBehavior
        '
        Me.chart1_axisXSeriesLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart1_axisXSeriesLabelsLayoutBehavior, "chart1_axisXSeriesLabelsLayoutBehavior")
        Me.chart1_axisXSeriesLabelsLayoutBehavior.Name = "chart1_axisXSeriesLabelsLayoutBehavior"
        '
        'chart1_axisXLabelsLayoutBehavior
        '
        Me.chart1_axisXLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart1_axisXLabelsLayoutBehavior, "chart1_axisXLabelsLayoutBehavior")
        Me.chart1_axisXLabelsLayoutBehavior.Name = "chart1_axisXLabelsLayoutBehavior"
        '
        'chart1_axisYExtent
        '
        resources.ApplyResources(Me.chart1_axisYExtent, "chart1_axisYExtent")
        Me.chart1_axisYExtent.Maximum = 100
        Me.chart1_axisYExtent.Name = "chart1_axisYExtent"
        Me.chart1_axisYExtent.TickFrequency = 5
        Me.chart1_axisYExtent.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ultraLabel7
        '
        resources.ApplyResources(Appearance2, "Appearance2")
        Me.ultraLabel7.Appearance = Appearance2
        resources.ApplyResources(Me.ultraLabel7, "ultraLabel7")
        Me.ultraLabel7.Name = "ultraLabel7"
        '
        'chart1_axisXExtent
        '
        resources.ApplyResources(Me.chart1_axisXExtent, "chart1_axisXExtent")
        Me.chart1_axisXExtent.Maximum = 100
        Me.chart1_axisXExtent.Name = "chart1_axisXExtent"
        Me.chart1_axisXExtent.TickFrequency = 5
        Me.chart1_axisXExtent.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ultraLabel6
        '
        resources.ApplyResources(Appearance3, "Appearance3")
        Me.ultraLabel6.Appearance = Appearance3
        resources.ApplyResources(Me.ultraLabel6, "ultraLabel6")
        Me.ultraLabel6.Name = "ultraLabel6"
        '
        'ultraLabel5
        '
        resources.ApplyResources(Appearance4, "Appearance4")
        Me.ultraLabel5.Appearance = Appearance4
        resources.ApplyResources(Me.ultraLabel5, "ultraLabel5")
        Me.ultraLabel5.Name = "ultraLabel5"
        '
        'ultraLabel4
        '
        resources.ApplyResources(Appearance5, "Appearance5")
        Me.ultraLabel4.Appearance = Appearance5
        resources.ApplyResources(Me.ultraLabel4, "ultraLabel4")
        Me.ultraLabel4.Name = "ultraLabel4"
        '
        'ultraLabel3
        '
        resources.ApplyResources(Appearance6, "Appearance6")
        Me.ultraLabel3.Appearance = Appearance6
        resources.ApplyResources(Me.ultraLabel3, "ultraLabel3")
        Me.ultraLabel3.Name = "ultraLabel3"
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.chart2_axisYLabelsLayoutBehavior)
        Me.tabPage2.Controls.Add(Me.chart2_axisXSeriesLabelsLayoutBehavior)
        Me.tabPage2.Controls.Add(Me.chart2_axisXLabelsLayoutBehavior)
        Me.tabPage2.Controls.Add(Me.chart2_axisYExtent)
        Me.tabPage2.Controls.Add(Me.ultraLabel2)
        Me.tabPage2.Controls.Add(Me.chart2_axisXExtent)
        Me.tabPage2.Controls.Add(Me.ultraLabel8)
        Me.tabPage2.Controls.Add(Me.ultraLabel9)
        Me.tabPage2.Controls.Add(Me.ultraLabel10)
        Me.tabPage2.Controls.Add(Me.ultraLabel11)
        resources.ApplyResources(Me.tabPage2, "tabPage2")
        Me.tabPage2.Name = "tabPage2"
        '
        'chart2_axisYLabelsLayoutBehavior
        '
        Me.chart2_axisYLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart2_axisYLabelsLayoutBehavior, "chart2_axisYLabelsLayoutBehavior")
        Me.chart2_axisYLabelsLayoutBehavior.Name = "chart2_axisYLabelsLayoutBehavior"
        '
        'chart2_axisXSeriesLabelsLayoutBehavior
        '
        Me.chart2_axisXSeriesLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart2_axisXSeriesLabelsLayoutBehavior, "chart2_axisXSeriesLabelsLayoutBehavior")
        Me.chart2_axisXSeriesLabelsLayoutBehavior.Name = "chart2_axisXSeriesLabelsLayoutBehavior"
        '
        'chart2_axisXLabelsLayoutBehavior
        '
        Me.chart2_axisXLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart2_axisXLabelsLayoutBehavior, "chart2_axisXLabelsLayoutBehavior")
        Me.chart2_axisXLabelsLayoutBehavior.Name = "chart2_axisXLabelsLayoutBehavior"
        '
        'chart2_axisYExtent
        '
        resources.ApplyResources(Me.chart2_axisYExtent, "chart2_axisYExtent")
        Me.chart2_axisYExtent.Maximum = 100
        Me.chart2_axisYExtent.Name = "chart2_axisYExtent"
        Me.chart2_axisYExtent.TickFrequency = 5
        Me.chart2_axisYExtent.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ultraLabel2
        '
        resources.ApplyResources(Appearance7, "Appearance7")
        Me.ultraLabel2.Appearance = Appearance7
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'chart2_axisXExtent
        '
        resources.ApplyResources(Me.chart2_axisXExtent, "chart2_axisXExtent")
        Me.chart2_axisXExtent.Maximum = 100
        Me.chart2_axisXExtent.Name = "chart2_axisXExtent"
        Me.chart2_axisXExtent.TickFrequency = 5
        Me.chart2_axisXExtent.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ultraLabel8
        '
        resources.ApplyResources(Appearance8, "Appearance8")
        Me.ultraLabel8.Appearance = Appearance8
        resources.ApplyResources(Me.ultraLabel8, "ultraLabel8")
        Me.ultraLabel8.Name = "ultraLabel8"
        '
        'ultraLabel9
        '
        resources.ApplyResources(Appearance9, "Appearance9")
        Me.ultraLabel9.Appearance = Appearance9
        resources.ApplyResources(Me.ultraLabel9, "ultraLabel9")
        Me.ultraLabel9.Name = "ultraLabel9"
        '
        'ultraLabel10
        '
        resources.ApplyResources(Appearance10, "Appearance10")
        Me.ultraLabel10.Appearance = Appearance10
        resources.ApplyResources(Me.ultraLabel10, "ultraLabel10")
        Me.ultraLabel10.Name = "ultraLabel10"
        '
        'ultraLabel11
        '
        resources.ApplyResources(Appearance11, "Appearance11")
        Me.ultraLabel11.Appearance = Appearance11
        resources.ApplyResources(Me.ultraLabel11, "ultraLabel11")
        Me.ultraLabel11.Name = "ultraLabel11"
        '
        'tabPage3
        '
        Me.tabPage3.Controls.Add(Me.chart3_axisYLabelsLayoutBehavior)
        Me.tabPage3.Controls.Add(Me.chart3_axisXSeriesLabelsLayoutBehavior)
        Me.tabPage3.Controls.Add(Me.chart3_axisXLabelsLayoutBehavior)
        Me.tabPage3.Controls.Add(Me.chart3_axisYExtent)
        Me.tabPage3.Controls.Add(Me.ultraLabel12)
        Me.tabPage3.Controls.Add(Me.chart3_axisXExtent)
        Me.tabPage3.Controls.Add(Me.ultraLabel13)
        Me.tabPage3.Controls.Add(Me.ultraLabel14)
        Me.tabPage3.Controls.Add(Me.ultraLabel15)
        Me.tabPage3.Controls.Add(Me.ultraLabel16)
        resources.ApplyResources(Me.tabPage3, "tabPage3")
        Me.tabPage3.Name = "tabPage3"
        '
        'chart3_axisYLabelsLayoutBehavior
        '
        Me.chart3_axisYLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart3_axisYLabelsLayoutBehavior, "chart3_axisYLabelsLayoutBehavior")
        Me.chart3_axisYLabelsLayoutBehavior.Name = "chart3_axisYLabelsLayoutBehavior"
        '
        'chart3_axisXSeriesLabelsLayoutBehavior
        '
        Me.chart3_axisXSeriesLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart3_axisXSeriesLabelsLayoutBehavior, "chart3_axisXSeriesLabelsLayoutBehavior")
        Me.chart3_axisXSeriesLabelsLayoutBehavior.Name = "chart3_axisXSeriesLabelsLayoutBehavior"
        '
        'chart3_axisXLabelsLayoutBehavior
        '
        Me.chart3_axisXLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart3_axisXLabelsLayoutBehavior, "chart3_axisXLabelsLayoutBehavior")
        Me.chart3_axisXLabelsLayoutBehavior.Name = "chart3_axisXLabelsLayoutBehavior"
        '
        'chart3_axisYExtent
        '
        resources.ApplyResources(Me.chart3_axisYExtent, "chart3_axisYExtent")
        Me.chart3_axisYExtent.Maximum = 100
        Me.chart3_axisYExtent.Name = "chart3_axisYExtent"
        Me.chart3_axisYExtent.TickFrequency = 5
        Me.chart3_axisYExtent.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ultraLabel12
        '
        resources.ApplyResources(Appearance12, "Appearance12")
        Me.ultraLabel12.Appearance = Appearance12
        resources.ApplyResources(Me.ultraLabel12, "ultraLabel12")
        Me.ultraLabel12.Name = "ultraLabel12"
        '
        'chart3_axisXExtent
        '
        resources.ApplyResources(Me.chart3_axisXExtent, "chart3_axisXExtent")
        Me.chart3_axisXExtent.Maximum = 100
        Me.chart3_axisXExtent.Name = "chart3_axisXExtent"
        Me.chart3_axisXExtent.TickFrequency = 5
        Me.chart3_axisXExtent.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ultraLabel13
        '
        resources.ApplyResources(Appearance13, "Appearance13")
        Me.ultraLabel13.Appearance = Appearance13
        resources.ApplyResources(Me.ultraLabel13, "ultraLabel13")
        Me.ultraLabel13.Name = "ultraLabel13"
        '
        'ultraLabel14
        '
        resources.ApplyResources(Appearance14, "Appearance14")
        Me.ultraLabel14.Appearance = Appearance14
        resources.ApplyResources(Me.ultraLabel14, "ultraLabel14")
        Me.ultraLabel14.Name = "ultraLabel14"
        '
        'ultraLabel15
        '
        resources.ApplyResources(Appearance15, "Appearance15")
        Me.ultraLabel15.Appearance = Appearance15
        resources.ApplyResources(Me.ultraLabel15, "ultraLabel15")
        Me.ultraLabel15.Name = "ultraLabel15"
        '
        'ultraLabel16
        '
        resources.ApplyResources(Appearance16, "Appearance16")
        Me.ultraLabel16.Appearance = Appearance16
        resources.ApplyResources(Me.ultraLabel16, "ultraLabel16")
        Me.ultraLabel16.Name = "ultraLabel16"
        '
        'tabPage4
        '
        Me.tabPage4.Controls.Add(Me.chart4_axisYLabelsLayoutBehavior)
        Me.tabPage4.Controls.Add(Me.chart4_axisXSeriesLabelsLayoutBehavior)
        Me.tabPage4.Controls.Add(Me.chart4_axisXLabelsLayoutBehavior)
        Me.tabPage4.Controls.Add(Me.chart4_axisYExtent)
        Me.tabPage4.Controls.Add(Me.ultraLabel17)
        Me.tabPage4.Controls.Add(Me.chart4_axisXExtent)
        Me.tabPage4.Controls.Add(Me.ultraLabel18)
        Me.tabPage4.Controls.Add(Me.ultraLabel19)
        Me.tabPage4.Controls.Add(Me.ultraLabel20)
        Me.tabPage4.Controls.Add(Me.ultraLabel21)
        resources.ApplyResources(Me.tabPage4, "tabPage4")
        Me.tabPage4.Name = "tabPage4"
        '
        'chart4_axisYLabelsLayoutBehavior
        '
        Me.chart4_axisYLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart4_axisYLabelsLayoutBehavior, "chart4_axisYLabelsLayoutBehavior")
        Me.chart4_axisYLabelsLayoutBehavior.Name = "chart4_axisYLabelsLayoutBehavior"
        '
        'chart4_axisXSeriesLabelsLayoutBehavior
        '
        Me.chart4_axisXSeriesLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart4_axisXSeriesLabelsLayoutBehavior, "chart4_axisXSeriesLabelsLayoutBehavior")
        Me.chart4_axisXSeriesLabelsLayoutBehavior.Name = "chart4_axisXSeriesLabelsLayoutBehavior"
        '
        'chart4_axisXLabelsLayoutBehavior
        '
        Me.chart4_axisXLabelsLayoutBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        resources.ApplyResources(Me.chart4_axisXLabelsLayoutBehavior, "chart4_axisXLabelsLayoutBehavior")
        Me.chart4_axisXLabelsLayoutBehavior.Name = "chart4_axisXLabelsLayoutBehavior"
        '
        'chart4_axisYExtent
        '
        resources.ApplyResources(Me.chart4_axisYExtent, "chart4_axisYExtent")
        Me.chart4_axisYExtent.Maximum = 100
        Me.chart4_axisYExtent.Name = "chart4_axisYExtent"
        Me.chart4_axisYExtent.TickFrequency = 5
        Me.chart4_axisYExtent.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ultraLabel17
        '
        resources.ApplyResources(Appearance17, "Appearance17")
        Me.ultraLabel17.Appearance = Appearance17
        resources.ApplyResources(Me.ultraLabel17, "ultraLabel17")
        Me.ultraLabel17.Name = "ultraLabel17"
        '
        'chart4_axisXExtent
        '
        resources.ApplyResources(Me.chart4_axisXExtent, "chart4_axisXExtent")
        Me.chart4_axisXExtent.Maximum = 100
        Me.chart4_axisXExtent.Name = "chart4_axisXExtent"
        Me.chart4_axisXExtent.TickFrequency = 5
        Me.chart4_axisXExtent.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'ultraLabel18
        '
        resources.ApplyResources(Appearance18, "Appearance18")
        Me.ultraLabel18.Appearance = Appearance18
        resources.ApplyResources(Me.ultraLabel18, "ultraLabel18")
        Me.ultraLabel18.Name = "ultraLabel18"
        '
        'ultraLabel19
        '
        resources.ApplyResources(Appearance19, "Appearance19")
        Me.ultraLabel19.Appearance = Appearance19
        resources.ApplyResources(Me.ultraLabel19, "ultraLabel19")
        Me.ultraLabel19.Name = "ultraLabel19"
        '
        'ultraLabel20
        '
        resources.ApplyResources(Appearance20, "Appearance20")
        Me.ultraLabel20.Appearance = Appearance20
        resources.ApplyResources(Me.ultraLabel20, "ultraLabel20")
        Me.ultraLabel20.Name = "ultraLabel20"
        '
        'ultraLabel21
        '
        resources.ApplyResources(Appearance21, "Appearance21")
        Me.ultraLabel21.Appearance = Appearance21
        resources.ApplyResources(Me.ultraLabel21, "ultraLabel21")
        Me.ultraLabel21.Name = "ultraLabel21"
        '
        'panel1
        '
        resources.ApplyResources(Me.panel1, "panel1")
        Me.panel1.Controls.Add(Me.panel3)
        Me.panel1.Controls.Add(Me.splitter1)
        Me.panel1.Controls.Add(Me.panel2)
        Me.panel1.Name = "panel1"
        '
        'panel3
        '
        Me.panel3.Controls.Add(Me.panel7)
        Me.panel3.Controls.Add(Me.splitter3)
        Me.panel3.Controls.Add(Me.panel6)
        resources.ApplyResources(Me.panel3, "panel3")
        Me.panel3.Name = "panel3"
        '
        'panel7
        '
        Me.panel7.Controls.Add(Me.ultraChart2)
        resources.ApplyResources(Me.panel7, "panel7")
        Me.panel7.Name = "panel7"
        '
        'ultraChart2
        '
        Me.ultraChart2.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart2.Axis.PE = PaintElement3
        Me.ultraChart2.Axis.X.Extent = 60
        Me.ultraChart2.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart2.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart2.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart2.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart2.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart2.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart2.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart2.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart2.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart2.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart2.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart2.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart2.Axis.X.Visible = True
        Me.ultraChart2.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart2.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart2.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart2.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart2.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart2.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.X2.Labels.Visible = False
        Me.ultraChart2.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart2.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart2.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart2.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart2.Axis.X2.Visible = False
        Me.ultraChart2.Axis.Y.Extent = 20
        Me.ultraChart2.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart2.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart2.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart2.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart2.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart2.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart2.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart2.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart2.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart2.Axis.Y.TickmarkInterval = 100.0R
        Me.ultraChart2.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart2.Axis.Y.Visible = True
        Me.ultraChart2.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart2.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart2.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.Y2.Labels.Visible = False
        Me.ultraChart2.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart2.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart2.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart2.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart2.Axis.Y2.Visible = False
        Me.ultraChart2.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart2.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraChart2.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart2.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart2.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart2.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart2.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart2.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart2.Axis.Z.Visible = False
        Me.ultraChart2.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart2.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraChart2.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart2.Axis.Z2.Labels.Visible = False
        Me.ultraChart2.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart2.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart2.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart2.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart2.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart2.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart2.Axis.Z2.Visible = False
        resources.ApplyResources(Me.ultraChart2, "ultraChart2")
        Me.ultraChart2.Border.CornerRadius = 5
        Me.ultraChart2.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart2.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        PaintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement4.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        PaintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement5.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement6.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        PaintElement6.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement6.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        PaintElement7.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement7.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        PaintElement7.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement7.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        PaintElement8.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement8.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        PaintElement8.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement8.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ultraChart2.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement4, PaintElement5, PaintElement6, PaintElement7, PaintElement8})
        Me.ultraChart2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart2.Name = "ultraChart2"
        Me.ultraChart2.TitleTop.Text = resources.GetString("resource.Text")
        Me.ultraChart2.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'splitter3
        '
        resources.ApplyResources(Me.splitter3, "splitter3")
        Me.splitter3.Name = "splitter3"
        Me.splitter3.TabStop = False
        '
        'panel6
        '
        Me.panel6.Controls.Add(Me.ultraChart4)
        resources.ApplyResources(Me.panel6, "panel6")
        Me.panel6.Name = "panel6"
        '
        'ultraChart4
        '
        Me.ultraChart4.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement9.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement9.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart4.Axis.PE = PaintElement9
        Me.ultraChart4.Axis.X.Extent = 60
        Me.ultraChart4.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart4.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart4.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart4.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart4.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart4.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart4.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart4.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart4.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart4.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart4.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart4.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart4.Axis.X.Visible = True
        Me.ultraChart4.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart4.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart4.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart4.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart4.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart4.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.X2.Labels.Visible = False
        Me.ultraChart4.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart4.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart4.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart4.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart4.Axis.X2.Visible = False
        Me.ultraChart4.Axis.Y.Extent = 20
        Me.ultraChart4.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart4.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart4.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart4.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart4.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart4.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart4.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart4.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart4.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart4.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart4.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart4.Axis.Y.TickmarkInterval = 500.0R
        Me.ultraChart4.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart4.Axis.Y.Visible = True
        Me.ultraChart4.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart4.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart4.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart4.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart4.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart4.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart4.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.Y2.Labels.Visible = False
        Me.ultraChart4.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart4.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart4.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart4.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart4.Axis.Y2.Visible = False
        Me.ultraChart4.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart4.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraChart4.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart4.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart4.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart4.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart4.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart4.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart4.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart4.Axis.Z.Visible = False
        Me.ultraChart4.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart4.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraChart4.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart4.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart4.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart4.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart4.Axis.Z2.Labels.Visible = False
        Me.ultraChart4.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart4.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart4.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart4.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart4.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart4.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart4.Axis.Z2.Visible = False
        resources.ApplyResources(Me.ultraChart4, "ultraChart4")
        Me.ultraChart4.Border.CornerRadius = 5
        Me.ultraChart4.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart4.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        PaintElement10.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement10.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        PaintElement10.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement10.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        PaintElement11.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement11.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        PaintElement11.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement11.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement12.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement12.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        PaintElement12.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement12.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        PaintElement13.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement13.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        PaintElement13.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement13.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        PaintElement14.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement14.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        PaintElement14.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement14.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ultraChart4.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement10, PaintElement11, PaintElement12, PaintElement13, PaintElement14})
        Me.ultraChart4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart4.Name = "ultraChart4"
        Me.ultraChart4.TitleTop.Text = resources.GetString("resource.Text1")
        Me.ultraChart4.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'panel2
        '
        Me.panel2.Controls.Add(Me.panel5)
        Me.panel2.Controls.Add(Me.splitter2)
        Me.panel2.Controls.Add(Me.panel4)
        resources.ApplyResources(Me.panel2, "panel2")
        Me.panel2.Name = "panel2"
        '
        'panel5
        '
        Me.panel5.Controls.Add(Me.ultraChart3)
        resources.ApplyResources(Me.panel5, "panel5")
        Me.panel5.Name = "panel5"
        '
        'ultraChart3
        '
        Me.ultraChart3.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement15.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement15.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart3.Axis.PE = PaintElement15
        Me.ultraChart3.Axis.X.Extent = 60
        Me.ultraChart3.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart3.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart3.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart3.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart3.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart3.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart3.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart3.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart3.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart3.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart3.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart3.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart3.Axis.X.Visible = True
        Me.ultraChart3.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart3.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart3.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart3.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart3.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart3.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.X2.Labels.Visible = False
        Me.ultraChart3.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart3.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart3.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart3.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart3.Axis.X2.Visible = False
        Me.ultraChart3.Axis.Y.Extent = 20
        Me.ultraChart3.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart3.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart3.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart3.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart3.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart3.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart3.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart3.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart3.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart3.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart3.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart3.Axis.Y.TickmarkInterval = 100.0R
        Me.ultraChart3.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart3.Axis.Y.Visible = True
        Me.ultraChart3.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart3.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart3.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart3.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart3.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart3.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart3.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.Y2.Labels.Visible = False
        Me.ultraChart3.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart3.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart3.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart3.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart3.Axis.Y2.Visible = False
        Me.ultraChart3.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart3.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraChart3.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart3.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart3.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart3.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart3.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart3.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart3.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart3.Axis.Z.Visible = False
        Me.ultraChart3.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart3.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraChart3.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart3.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart3.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart3.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart3.Axis.Z2.Labels.Visible = False
        Me.ultraChart3.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart3.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart3.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart3.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart3.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart3.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart3.Axis.Z2.Visible = False
        resources.ApplyResources(Me.ultraChart3, "ultraChart3")
        Me.ultraChart3.Border.CornerRadius = 5
        Me.ultraChart3.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart3.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        PaintElement16.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement16.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        PaintElement16.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement16.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        PaintElement17.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement17.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        PaintElement17.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement17.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement18.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement18.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        PaintElement18.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement18.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        PaintElement19.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement19.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        PaintElement19.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement19.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        PaintElement20.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement20.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        PaintElement20.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement20.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ultraChart3.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement16, PaintElement17, PaintElement18, PaintElement19, PaintElement20})
        Me.ultraChart3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart3.Name = "ultraChart3"
        Me.ultraChart3.TitleTop.Text = resources.GetString("resource.Text2")
        Me.ultraChart3.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'splitter2
        '
        resources.ApplyResources(Me.splitter2, "splitter2")
        Me.splitter2.Name = "splitter2"
        Me.splitter2.TabStop = False
        '
        'panel4
        '
        Me.panel4.Controls.Add(Me.ultraChart1)
        resources.ApplyResources(Me.panel4, "panel4")
        Me.panel4.Name = "panel4"
        '
        'ultraChart1
        '
        Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement21.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement21.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart1.Axis.PE = PaintElement21
        Me.ultraChart1.Axis.X.Extent = 60
        Me.ultraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart1.Axis.X.Visible = True
        Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.X2.Labels.Visible = False
        Me.ultraChart1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart1.Axis.X2.Visible = False
        Me.ultraChart1.Axis.Y.Extent = 20
        Me.ultraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart1.Axis.Y.TickmarkInterval = 200.0R
        Me.ultraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart1.Axis.Y.Visible = True
        Me.ultraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Y2.Labels.Visible = False
        Me.ultraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart1.Axis.Y2.Visible = False
        Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart1.Axis.Z.Visible = False
        Me.ultraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Z2.Labels.Visible = False
        Me.ultraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart1.Axis.Z2.Visible = False
        resources.ApplyResources(Me.ultraChart1, "ultraChart1")
        Me.ultraChart1.Border.CornerRadius = 5
        Me.ultraChart1.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        PaintElement22.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement22.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        PaintElement22.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement22.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        PaintElement23.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement23.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        PaintElement23.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement23.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement24.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement24.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        PaintElement24.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement24.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        PaintElement25.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement25.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        PaintElement25.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement25.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        PaintElement26.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement26.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        PaintElement26.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement26.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.ultraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement22, PaintElement23, PaintElement24, PaintElement25, PaintElement26})
        Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart1.Name = "ultraChart1"
        Me.ultraChart1.TitleTop.Text = resources.GetString("resource.Text3")
        Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'AxisLabelLayout
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.ultraGroupBox1)
        Me.Controls.Add(Me.ultraExpandableGroupBox1)
        Me.Name = "AxisLabelLayout"
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox1.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.tabControl1.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.tabPage1.PerformLayout()
        CType(Me.chart1_axisYLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart1_axisXSeriesLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart1_axisXLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart1_axisYExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart1_axisXExtent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage2.ResumeLayout(False)
        Me.tabPage2.PerformLayout()
        CType(Me.chart2_axisYLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart2_axisXSeriesLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart2_axisXLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart2_axisYExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart2_axisXExtent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage3.ResumeLayout(False)
        Me.tabPage3.PerformLayout()
        CType(Me.chart3_axisYLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart3_axisXSeriesLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart3_axisXLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart3_axisYExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart3_axisXExtent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage4.ResumeLayout(False)
        Me.tabPage4.PerformLayout()
        CType(Me.chart4_axisYLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart4_axisXSeriesLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart4_axisXLabelsLayoutBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart4_axisYExtent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chart4_axisXExtent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel1.ResumeLayout(False)
        Me.panel3.ResumeLayout(False)
        Me.panel7.ResumeLayout(False)
        CType(Me.ultraChart2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel6.ResumeLayout(False)
        CType(Me.ultraChart4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel2.ResumeLayout(False)
        Me.panel5.ResumeLayout(False)
        CType(Me.ultraChart3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel4.ResumeLayout(False)
        CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
