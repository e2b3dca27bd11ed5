Namespace Composite
Partial Class DataSeriesVisibility
    Inherits System.Windows.Forms.Form

    Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
    Private axisBox As Infragistics.Win.Misc.UltraGroupBox
    Private splitter1 As System.Windows.Forms.Splitter
    Private splitter2 As System.Windows.Forms.Splitter
    Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private components As System.ComponentModel.Container = Nothing

    Public Sub New()
        InitializeComponent()
    End Sub
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents chkSeriesA As System.Windows.Forms.CheckBox
    Friend WithEvents chkSeriesB As System.Windows.Forms.CheckBox
    Friend WithEvents chkSeriesC As System.Windows.Forms.CheckBox
    Friend WithEvents chkSeriesD As System.Windows.Forms.CheckBox
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataSeriesVisibility))
        Dim chartArea3 As Infragistics.UltraChart.Resources.Appearance.ChartArea = New Infragistics.UltraChart.Resources.Appearance.ChartArea()
        Dim axisItem5 As Infragistics.UltraChart.Resources.Appearance.AxisItem = New Infragistics.UltraChart.Resources.Appearance.AxisItem()
        Dim axisItem6 As Infragistics.UltraChart.Resources.Appearance.AxisItem = New Infragistics.UltraChart.Resources.Appearance.AxisItem()
        Dim paintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim chartLayerAppearance3 As Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance()
        Dim numericSeries13 As Infragistics.UltraChart.Resources.Appearance.NumericSeries = New Infragistics.UltraChart.Resources.Appearance.NumericSeries()
        Dim paintElement13 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint29 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement14 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint30 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement15 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint31 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement16 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint32 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement17 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericSeries14 As Infragistics.UltraChart.Resources.Appearance.NumericSeries = New Infragistics.UltraChart.Resources.Appearance.NumericSeries()
        Dim paintElement18 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint33 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement19 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint34 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement20 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint35 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement25 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint36 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement26 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericSeries26 As Infragistics.UltraChart.Resources.Appearance.NumericSeries = New Infragistics.UltraChart.Resources.Appearance.NumericSeries()
        Dim paintElement27 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint37 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement28 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint38 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement29 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint39 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement30 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint1 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericSeries2 As Infragistics.UltraChart.Resources.Appearance.NumericSeries = New Infragistics.UltraChart.Resources.Appearance.NumericSeries()
        Dim paintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint2 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint3 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint4 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement7 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim numericDataPoint5 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint()
        Dim paintElement8 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim gradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.axisBox = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chkSeriesD = New System.Windows.Forms.CheckBox()
        Me.chkSeriesC = New System.Windows.Forms.CheckBox()
        Me.chkSeriesB = New System.Windows.Forms.CheckBox()
        Me.chkSeriesA = New System.Windows.Forms.CheckBox()
        Me.splitter1 = New System.Windows.Forms.Splitter()
        Me.splitter2 = New System.Windows.Forms.Splitter()
        Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.axisBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.axisBox.SuspendLayout()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox1.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraChart1
        '
        Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.CompositeChart
        resources.ApplyResources(Me.ultraChart1, "ultraChart1")
        Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(255, 248, 220)
        Me.ultraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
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
        Me.ultraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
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
        Me.ultraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Transparent
        Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.Transparent
        Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Y.MinorGridLines.Visible = True
        Me.ultraChart1.Axis.Y.TickmarkInterval = 50.0R
        Me.ultraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart1.Axis.Y.Visible = True
        Me.ultraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ultraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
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
        Me.ultraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.Z.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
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
        Me.ultraChart1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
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
        Me.ultraChart1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ultraChart1.Border.CornerRadius = 5
        Me.ultraChart1.ColorModel.AlphaLevel = CType(150, Byte)
        axisItem5.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.String
        axisItem5.Extent = 65
        axisItem5.Key = "axisX"
        axisItem5.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        axisItem5.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        axisItem5.Labels.ItemFormatString = "<ITEM_LABEL>"
        axisItem5.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        axisItem5.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        axisItem5.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        axisItem5.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        axisItem5.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        axisItem5.LineThickness = 1
        axisItem5.MajorGridLines.AlphaLevel = CType(255, Byte)
        axisItem5.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        axisItem5.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        axisItem5.MajorGridLines.Visible = True
        axisItem5.MinorGridLines.AlphaLevel = CType(255, Byte)
        axisItem5.MinorGridLines.Color = System.Drawing.Color.LightGray
        axisItem5.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        axisItem5.MinorGridLines.Visible = False
        axisItem5.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.X_Axis
        axisItem5.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.GroupBySeries
        axisItem6.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.Numeric
        axisItem6.Extent = 20
        axisItem6.Key = "axisY"
        axisItem6.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        axisItem6.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        axisItem6.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        axisItem6.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        axisItem6.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        axisItem6.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        axisItem6.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        axisItem6.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        axisItem6.LineThickness = 1
        axisItem6.MajorGridLines.AlphaLevel = CType(255, Byte)
        axisItem6.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        axisItem6.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        axisItem6.MajorGridLines.Visible = True
        axisItem6.MinorGridLines.AlphaLevel = CType(255, Byte)
        axisItem6.MinorGridLines.Color = System.Drawing.Color.LightGray
        axisItem6.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        axisItem6.MinorGridLines.Visible = False
        axisItem6.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.Y_Axis
        axisItem6.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.GroupBySeries
        axisItem6.TickmarkInterval = 1.0R
        axisItem6.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        chartArea3.Axes.Add(axisItem5)
        chartArea3.Axes.Add(axisItem6)
        chartArea3.Border.CornerRadius = 33
        chartArea3.Border.Raised = True
        chartArea3.Bounds = New System.Drawing.Rectangle(0, 0, 100, 100)
        chartArea3.BoundsMeasureType = Infragistics.UltraChart.Shared.Styles.MeasureType.Percentage
        paintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        chartArea3.GridPE = paintElement5
        chartArea3.Key = "topArea"
        chartArea3.PE = paintElement6
        Me.ultraChart1.CompositeChart.ChartAreas.Add(chartArea3)
        chartLayerAppearance3.AxisXKey = "axisX"
        chartLayerAppearance3.AxisYKey = "axisY"
        chartLayerAppearance3.ChartAreaKey = "topArea"
        chartLayerAppearance3.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart
        chartLayerAppearance3.Key = "chartLayer1"
        chartLayerAppearance3.SeriesList = "SeriesA|SeriesB|SeriesC|SeriesD"
        Me.ultraChart1.CompositeChart.ChartLayers.AddRange(New Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance() {chartLayerAppearance3})
        numericSeries13.Key = "SeriesA"
        resources.ApplyResources(numericSeries13, "NumericSeries1")
        paintElement13.Fill = System.Drawing.Color.Green
        numericSeries13.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement13})
        resources.ApplyResources(numericDataPoint29, "NumericDataPoint1")
        paintElement14.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint29.PE = paintElement14
        numericDataPoint29.Value = 1.0R
        resources.ApplyResources(numericDataPoint30, "NumericDataPoint2")
        paintElement15.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint30.PE = paintElement15
        numericDataPoint30.Value = 4.0R
        resources.ApplyResources(numericDataPoint31, "NumericDataPoint3")
        paintElement16.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint31.PE = paintElement16
        numericDataPoint31.Value = 10.0R
        resources.ApplyResources(numericDataPoint32, "NumericDataPoint4")
        paintElement17.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint32.PE = paintElement17
        numericDataPoint32.Value = 4.0R
        numericSeries13.Points.AddRange(New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint() {numericDataPoint29, numericDataPoint30, numericDataPoint31, numericDataPoint32})
        numericSeries14.Key = "SeriesB"
        resources.ApplyResources(numericSeries14, "NumericSeries2")
        paintElement18.Fill = System.Drawing.Color.Blue
        numericSeries14.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement18})
        resources.ApplyResources(numericDataPoint33, "NumericDataPoint5")
        paintElement19.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint33.PE = paintElement19
        numericDataPoint33.Value = 3.0R
        resources.ApplyResources(numericDataPoint34, "NumericDataPoint6")
        paintElement20.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint34.PE = paintElement20
        numericDataPoint34.Value = 6.0R
        resources.ApplyResources(numericDataPoint35, "NumericDataPoint7")
        paintElement25.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint35.PE = paintElement25
        numericDataPoint35.Value = 4.0R
        resources.ApplyResources(numericDataPoint36, "NumericDataPoint8")
        paintElement26.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint36.PE = paintElement26
        numericDataPoint36.Value = 5.0R
        numericSeries14.Points.AddRange(New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint() {numericDataPoint33, numericDataPoint34, numericDataPoint35, numericDataPoint36})
        numericSeries26.Key = "SeriesC"
        resources.ApplyResources(numericSeries26, "NumericSeries3")
        paintElement27.Fill = System.Drawing.Color.Yellow
        numericSeries26.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement27})
        resources.ApplyResources(numericDataPoint37, "NumericDataPoint9")
        paintElement28.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint37.PE = paintElement28
        numericDataPoint37.Value = 5.0R
        resources.ApplyResources(numericDataPoint38, "NumericDataPoint10")
        paintElement29.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint38.PE = paintElement29
        numericDataPoint38.Value = 8.0R
        resources.ApplyResources(numericDataPoint39, "NumericDataPoint11")
        paintElement30.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint39.PE = paintElement30
        numericDataPoint39.Value = 6.0R
        resources.ApplyResources(numericDataPoint1, "NumericDataPoint12")
        paintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint1.PE = paintElement1
        numericDataPoint1.Value = 7.0R
        numericSeries26.Points.AddRange(New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint() {numericDataPoint37, numericDataPoint38, numericDataPoint39, numericDataPoint1})
        numericSeries2.Key = "SeriesD"
        resources.ApplyResources(numericSeries2, "NumericSeries4")
        paintElement2.Fill = System.Drawing.Color.Red
        numericSeries2.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement2})
        resources.ApplyResources(numericDataPoint2, "NumericDataPoint13")
        paintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint2.PE = paintElement3
        numericDataPoint2.Value = 7.0R
        resources.ApplyResources(numericDataPoint3, "NumericDataPoint14")
        paintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint3.PE = paintElement4
        numericDataPoint3.Value = 10.0R
        resources.ApplyResources(numericDataPoint4, "NumericDataPoint15")
        paintElement7.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint4.PE = paintElement7
        numericDataPoint4.Value = 7.0R
        resources.ApplyResources(numericDataPoint5, "NumericDataPoint16")
        paintElement8.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        numericDataPoint5.PE = paintElement8
        numericDataPoint5.Value = 7.0R
        numericSeries2.Points.AddRange(New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint() {numericDataPoint2, numericDataPoint3, numericDataPoint4, numericDataPoint5})
        Me.ultraChart1.CompositeChart.Series.AddRange(New Infragistics.UltraChart.Data.Series.ISeries() {numericSeries13, numericSeries14, numericSeries26, numericSeries2})
        Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        Me.ultraChart1.Effects.Effects.Add(gradientEffect1)
        Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart1.Name = "ultraChart1"
        Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.ultraChart1.Tooltips.HighlightDataPoint = False
        '
        'axisBox
        '
        resources.ApplyResources(Me.axisBox, "axisBox")
        Me.axisBox.Controls.Add(Me.chkSeriesD)
        Me.axisBox.Controls.Add(Me.chkSeriesC)
        Me.axisBox.Controls.Add(Me.chkSeriesB)
        Me.axisBox.Controls.Add(Me.chkSeriesA)
        Me.axisBox.Name = "axisBox"
        '
        'chkSeriesD
        '
        Me.chkSeriesD.Checked = True
        Me.chkSeriesD.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkSeriesD, "chkSeriesD")
        Me.chkSeriesD.Name = "chkSeriesD"
        '
        'chkSeriesC
        '
        Me.chkSeriesC.Checked = True
        Me.chkSeriesC.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkSeriesC, "chkSeriesC")
        Me.chkSeriesC.Name = "chkSeriesC"
        '
        'chkSeriesB
        '
        Me.chkSeriesB.Checked = True
        Me.chkSeriesB.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkSeriesB, "chkSeriesB")
        Me.chkSeriesB.Name = "chkSeriesB"
        '
        'chkSeriesA
        '
        Me.chkSeriesA.Checked = True
        Me.chkSeriesA.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.chkSeriesA, "chkSeriesA")
        Me.chkSeriesA.Name = "chkSeriesA"
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'splitter2
        '
        resources.ApplyResources(Me.splitter2, "splitter2")
        Me.splitter2.Name = "splitter2"
        Me.splitter2.TabStop = False
        '
        'ultraExpandableGroupBox1
        '
        resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
        Me.ultraExpandableGroupBox1.ContentPadding.Bottom = 5
        Me.ultraExpandableGroupBox1.ContentPadding.Left = 5
        Me.ultraExpandableGroupBox1.ContentPadding.Right = 5
        Me.ultraExpandableGroupBox1.ContentPadding.Top = 5
        Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
        Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(664, 96)
        Me.ultraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomOnBorder
        Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
        Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ultraExpandableGroupBoxPanel1
        '
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraLabel1)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
        Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'DataSeriesVisibility
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.ultraChart1)
        Me.Controls.Add(Me.axisBox)
        Me.Controls.Add(Me.splitter2)
        Me.Controls.Add(Me.ultraExpandableGroupBox1)
        Me.Name = "DataSeriesVisibility"
        CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.axisBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.axisBox.ResumeLayout(False)
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox1.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
