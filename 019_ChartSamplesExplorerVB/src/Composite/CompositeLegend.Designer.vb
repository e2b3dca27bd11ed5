Namespace Composite
Partial Class CompositeLegend
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Protected Overloads Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CompositeLegend))
        Dim ChartArea3 As Infragistics.UltraChart.Resources.Appearance.ChartArea = New Infragistics.UltraChart.Resources.Appearance.ChartArea
        Dim AxisItem7 As Infragistics.UltraChart.Resources.Appearance.AxisItem = New Infragistics.UltraChart.Resources.Appearance.AxisItem
        Dim AxisItem8 As Infragistics.UltraChart.Resources.Appearance.AxisItem = New Infragistics.UltraChart.Resources.Appearance.AxisItem
        Dim AxisItem9 As Infragistics.UltraChart.Resources.Appearance.AxisItem = New Infragistics.UltraChart.Resources.Appearance.AxisItem
        Dim AxisItem10 As Infragistics.UltraChart.Resources.Appearance.AxisItem = New Infragistics.UltraChart.Resources.Appearance.AxisItem
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim ChartLayerAppearance1 As Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance
        Dim ChartLayerAppearance2 As Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance
        Dim ChartLayerAppearance3 As Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance
        Dim CompositeLegend1 As Infragistics.UltraChart.Resources.Appearance.CompositeLegend = New Infragistics.UltraChart.Resources.Appearance.CompositeLegend
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim NumericSeries1 As Infragistics.UltraChart.Resources.Appearance.NumericSeries = New Infragistics.UltraChart.Resources.Appearance.NumericSeries
        Dim NumericDataPoint1 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim NumericDataPoint2 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim NumericDataPoint3 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim NumericDataPoint4 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint
        Dim PaintElement7 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim NumericDataPoint5 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint
        Dim PaintElement8 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim NumericDataPoint6 As Infragistics.UltraChart.Resources.Appearance.NumericDataPoint = New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint
        Dim PaintElement9 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XYSeries1 As Infragistics.UltraChart.Resources.Appearance.XYSeries = New Infragistics.UltraChart.Resources.Appearance.XYSeries
        Dim XyDataPoint1 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement10 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint2 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement11 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint3 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement12 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint4 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement13 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint5 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement14 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint6 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement15 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XYSeries2 As Infragistics.UltraChart.Resources.Appearance.XYSeries = New Infragistics.UltraChart.Resources.Appearance.XYSeries
        Dim XyDataPoint7 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement16 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint8 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement17 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint9 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement18 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint10 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement19 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint11 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement20 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim XyDataPoint12 As Infragistics.UltraChart.Resources.Appearance.XYDataPoint = New Infragistics.UltraChart.Resources.Appearance.XYDataPoint
        Dim PaintElement21 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart
        Me.splitter1 = New System.Windows.Forms.Splitter
        Me.axisBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.legendPositionEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.legendFillColorEditor = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.legendBorderColorEditor = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.includeLineLayer = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.includeColumnLayer = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.includeScatterLayer = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.splitter2 = New System.Windows.Forms.Splitter
        Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.axisBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.axisBox.SuspendLayout()
        CType(Me.legendPositionEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.legendFillColorEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.legendBorderColorEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.includeLineLayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.includeColumnLayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.includeScatterLayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox1.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraChart1
        '
        Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.CompositeChart
        resources.ApplyResources(Me.ultraChart1, "ultraChart1")
        Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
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
        Me.ultraChart1.Border.CornerRadius = 5
        Me.ultraChart1.ColorModel.AlphaLevel = CType(150, Byte)
        AxisItem7.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.[String]
        AxisItem7.Extent = 40
        AxisItem7.Key = "bottomAxisA"
        AxisItem7.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        AxisItem7.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        AxisItem7.Labels.ItemFormatString = "<ITEM_LABEL>"
        AxisItem7.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        AxisItem7.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        AxisItem7.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        AxisItem7.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        AxisItem7.Labels.SeriesLabels.Visible = False
        AxisItem7.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        AxisItem7.LineThickness = 1
        AxisItem7.MajorGridLines.AlphaLevel = CType(255, Byte)
        AxisItem7.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        AxisItem7.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        AxisItem7.MajorGridLines.Visible = True
        AxisItem7.MinorGridLines.AlphaLevel = CType(255, Byte)
        AxisItem7.MinorGridLines.Color = System.Drawing.Color.LightGray
        AxisItem7.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        AxisItem7.MinorGridLines.Visible = False
        AxisItem7.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.X_Axis
        AxisItem7.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.GroupBySeries
        AxisItem8.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.Numeric
        AxisItem8.Extent = 40
        AxisItem8.Key = "axisY"
        AxisItem8.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        AxisItem8.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        AxisItem8.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        AxisItem8.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        AxisItem8.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        AxisItem8.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        AxisItem8.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        AxisItem8.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        AxisItem8.LineThickness = 1
        AxisItem8.MajorGridLines.AlphaLevel = CType(255, Byte)
        AxisItem8.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        AxisItem8.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        AxisItem8.MajorGridLines.Visible = True
        AxisItem8.MinorGridLines.AlphaLevel = CType(255, Byte)
        AxisItem8.MinorGridLines.Color = System.Drawing.Color.LightGray
        AxisItem8.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        AxisItem8.MinorGridLines.Visible = False
        AxisItem8.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.Y_Axis
        AxisItem8.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.GroupBySeries
        AxisItem8.TickmarkInterval = 2.0R
        AxisItem8.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        AxisItem9.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.Numeric
        AxisItem9.Extent = 20
        AxisItem9.Key = "bottomAxisB"
        AxisItem9.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        AxisItem9.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        AxisItem9.Labels.ItemFormatString = "<DATA_VALUE:#>"
        AxisItem9.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        AxisItem9.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        AxisItem9.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        AxisItem9.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        AxisItem9.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        AxisItem9.LineThickness = 1
        AxisItem9.MajorGridLines.AlphaLevel = CType(255, Byte)
        AxisItem9.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        AxisItem9.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        AxisItem9.MajorGridLines.Visible = True
        AxisItem9.MinorGridLines.AlphaLevel = CType(255, Byte)
        AxisItem9.MinorGridLines.Color = System.Drawing.Color.LightGray
        AxisItem9.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        AxisItem9.MinorGridLines.Visible = False
        AxisItem9.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.X_Axis
        AxisItem9.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.ContinuousData
        AxisItem10.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.[String]
        AxisItem10.Extent = 10
        AxisItem10.Key = "topAxis"
        AxisItem10.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        AxisItem10.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        AxisItem10.Labels.ItemFormatString = "<ITEM_LABEL>"
        AxisItem10.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        AxisItem10.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        AxisItem10.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        AxisItem10.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        AxisItem10.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        AxisItem10.Labels.Visible = False
        AxisItem10.LineThickness = 1
        AxisItem10.MajorGridLines.AlphaLevel = CType(255, Byte)
        AxisItem10.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        AxisItem10.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        AxisItem10.MajorGridLines.Visible = True
        AxisItem10.MinorGridLines.AlphaLevel = CType(255, Byte)
        AxisItem10.MinorGridLines.Color = System.Drawing.Color.LightGray
        AxisItem10.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        AxisItem10.MinorGridLines.Visible = False
        AxisItem10.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.X2_Axis
        AxisItem10.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.ContinuousData
        ChartArea3.Axes.Add(AxisItem7)
        ChartArea3.Axes.Add(AxisItem8)
        ChartArea3.Axes.Add(AxisItem9)
        ChartArea3.Axes.Add(AxisItem10)
        ChartArea3.Border.Thickness = 0
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        ChartArea3.GridPE = PaintElement1
        ChartArea3.Key = "area1"
        ChartArea3.PE = PaintElement2
        Me.ultraChart1.CompositeChart.ChartAreas.Add(ChartArea3)
        ChartLayerAppearance1.AxisXKey = "bottomAxisA"
        ChartLayerAppearance1.AxisYKey = "axisY"
        ChartLayerAppearance1.ChartAreaKey = "area1"
        ChartLayerAppearance1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart
        ChartLayerAppearance1.Key = "columnLayer"
        ChartLayerAppearance1.SeriesList = "series1"
        ChartLayerAppearance2.AxisXKey = "topAxis"
        ChartLayerAppearance2.AxisYKey = "axisY"
        ChartLayerAppearance2.ChartAreaKey = "area1"
        ChartLayerAppearance2.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        ChartLayerAppearance2.Key = "lineLayer"
        ChartLayerAppearance2.SeriesList = "series1"
        ChartLayerAppearance3.AxisXKey = "bottomAxisB"
        ChartLayerAppearance3.AxisYKey = "axisY"
        ChartLayerAppearance3.ChartAreaKey = "area1"
        ChartLayerAppearance3.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ScatterChart
        ChartLayerAppearance3.Key = "scatterLayer"
        ChartLayerAppearance3.SeriesList = "series2|series3"
        Me.ultraChart1.CompositeChart.ChartLayers.AddRange(New Infragistics.UltraChart.Resources.Appearance.ChartLayerAppearance() {ChartLayerAppearance1, ChartLayerAppearance2, ChartLayerAppearance3})
        CompositeLegend1.Border.CornerRadius = 10
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement3.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Diagonal_Right
        CompositeLegend1.PE = PaintElement3
        Me.ultraChart1.CompositeChart.Legends.Add(CompositeLegend1)
        NumericSeries1.Key = "series1"
        resources.ApplyResources(NumericSeries1, "NumericSeries1")
        resources.ApplyResources(NumericDataPoint1, "NumericDataPoint1")
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        NumericDataPoint1.PE = PaintElement4
        NumericDataPoint1.Value = 5
        resources.ApplyResources(NumericDataPoint2, "NumericDataPoint2")
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        NumericDataPoint2.PE = PaintElement5
        NumericDataPoint2.Value = 10
        resources.ApplyResources(NumericDataPoint3, "NumericDataPoint3")
        PaintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        NumericDataPoint3.PE = PaintElement6
        NumericDataPoint3.Value = 12
        resources.ApplyResources(NumericDataPoint4, "NumericDataPoint4")
        PaintElement7.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        NumericDataPoint4.PE = PaintElement7
        NumericDataPoint4.Value = 11
        resources.ApplyResources(NumericDataPoint5, "NumericDataPoint5")
        PaintElement8.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        NumericDataPoint5.PE = PaintElement8
        NumericDataPoint5.Value = 13
        resources.ApplyResources(NumericDataPoint6, "NumericDataPoint6")
        PaintElement9.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        NumericDataPoint6.PE = PaintElement9
        NumericDataPoint6.Value = 17
        NumericSeries1.Points.AddRange(New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint() {NumericDataPoint1, NumericDataPoint2, NumericDataPoint3, NumericDataPoint4, NumericDataPoint5, NumericDataPoint6})
        XYSeries1.Data.ValueXColumn = Nothing
        XYSeries1.Data.ValueYColumn = Nothing
        XYSeries1.Key = "series2"
        resources.ApplyResources(XYSeries1, "XySeries1")
        resources.ApplyResources(XyDataPoint1, "XyDataPoint1")
        PaintElement10.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint1.PE = PaintElement10
        XyDataPoint1.ValueX = 1
        XyDataPoint1.ValueY = 16.0R
        resources.ApplyResources(XyDataPoint2, "XyDataPoint2")
        PaintElement11.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint2.PE = PaintElement11
        XyDataPoint2.ValueX = 4
        XyDataPoint2.ValueY = 12.0R
        resources.ApplyResources(XyDataPoint3, "XyDataPoint3")
        PaintElement12.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint3.PE = PaintElement12
        XyDataPoint3.ValueX = 8
        XyDataPoint3.ValueY = 15.0R
        resources.ApplyResources(XyDataPoint4, "XyDataPoint4")
        PaintElement13.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint4.PE = PaintElement13
        XyDataPoint4.ValueX = 14
        XyDataPoint4.ValueY = 13.0R
        resources.ApplyResources(XyDataPoint5, "XyDataPoint5")
        PaintElement14.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint5.PE = PaintElement14
        XyDataPoint5.ValueX = 15
        XyDataPoint5.ValueY = 19.0R
        resources.ApplyResources(XyDataPoint6, "XyDataPoint6")
        PaintElement15.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint6.PE = PaintElement15
        XyDataPoint6.ValueX = 18
        XyDataPoint6.ValueY = 16.0R
        XYSeries1.Points.Add(XyDataPoint1)
        XYSeries1.Points.Add(XyDataPoint2)
        XYSeries1.Points.Add(XyDataPoint3)
        XYSeries1.Points.Add(XyDataPoint4)
        XYSeries1.Points.Add(XyDataPoint5)
        XYSeries1.Points.Add(XyDataPoint6)
        XYSeries2.Data.ValueXColumn = Nothing
        XYSeries2.Data.ValueYColumn = Nothing
        XYSeries2.Key = "series3"
        resources.ApplyResources(XYSeries2, "XySeries2")
        PaintElement16.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint7.PE = PaintElement16
        XyDataPoint7.ValueX = 16
        XyDataPoint7.ValueY = 1.0R
        PaintElement17.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint8.PE = PaintElement17
        XyDataPoint8.ValueX = 12
        XyDataPoint8.ValueY = 4.0R
        PaintElement18.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint9.PE = PaintElement18
        XyDataPoint9.ValueX = 15
        XyDataPoint9.ValueY = 8.0R
        PaintElement19.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint10.PE = PaintElement19
        XyDataPoint10.ValueX = 13
        XyDataPoint10.ValueY = 14.0R
        PaintElement20.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint11.PE = PaintElement20
        XyDataPoint11.ValueX = 19
        XyDataPoint11.ValueY = 15.0R
        PaintElement21.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        XyDataPoint12.PE = PaintElement21
        XyDataPoint12.ValueX = 16
        XyDataPoint12.ValueY = 18.0R
        XYSeries2.Points.Add(XyDataPoint7)
        XYSeries2.Points.Add(XyDataPoint8)
        XYSeries2.Points.Add(XyDataPoint9)
        XYSeries2.Points.Add(XyDataPoint10)
        XYSeries2.Points.Add(XyDataPoint11)
        XYSeries2.Points.Add(XyDataPoint12)
        Me.ultraChart1.CompositeChart.Series.AddRange(New Infragistics.UltraChart.Data.Series.ISeries() {NumericSeries1, XYSeries1, XYSeries2})
        Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        Me.ultraChart1.Effects.Effects.Add(GradientEffect1)
        Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart1.Name = "ultraChart1"
        Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.ultraChart1.Tooltips.HighlightDataPoint = False
        '
        'splitter1
        '
        resources.ApplyResources(Me.splitter1, "splitter1")
        Me.splitter1.Name = "splitter1"
        Me.splitter1.TabStop = False
        '
        'axisBox
        '
        resources.ApplyResources(Me.axisBox, "axisBox")
        Me.axisBox.Controls.Add(Me.legendPositionEditor)
        Me.axisBox.Controls.Add(Me.legendFillColorEditor)
        Me.axisBox.Controls.Add(Me.legendBorderColorEditor)
        Me.axisBox.Controls.Add(Me.label3)
        Me.axisBox.Controls.Add(Me.label2)
        Me.axisBox.Controls.Add(Me.label1)
        Me.axisBox.Controls.Add(Me.includeLineLayer)
        Me.axisBox.Controls.Add(Me.includeColumnLayer)
        Me.axisBox.Controls.Add(Me.includeScatterLayer)
        Me.axisBox.Name = "axisBox"
        '
        'legendPositionEditor
        '
        Me.legendPositionEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "Top"
        resources.ApplyResources(ValueListItem1, "valueListItem1")
        ValueListItem1.ForceApplyResources = ""
        ValueListItem2.DataValue = "Bottom"
        resources.ApplyResources(ValueListItem2, "valueListItem2")
        ValueListItem2.ForceApplyResources = ""
        ValueListItem3.DataValue = "Left"
        resources.ApplyResources(ValueListItem3, "valueListItem3")
        ValueListItem3.ForceApplyResources = ""
        ValueListItem4.DataValue = "Right"
        resources.ApplyResources(ValueListItem4, "valueListItem4")
        ValueListItem4.ForceApplyResources = ""
        Me.legendPositionEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4})
        resources.ApplyResources(Me.legendPositionEditor, "legendPositionEditor")
        Me.legendPositionEditor.Name = "legendPositionEditor"
        '
        'legendFillColorEditor
        '
        Me.legendFillColorEditor.Color = System.Drawing.Color.LightSteelBlue
        resources.ApplyResources(Me.legendFillColorEditor, "legendFillColorEditor")
        Me.legendFillColorEditor.Name = "legendFillColorEditor"
        '
        'legendBorderColorEditor
        '
        Me.legendBorderColorEditor.Color = System.Drawing.Color.Navy
        resources.ApplyResources(Me.legendBorderColorEditor, "legendBorderColorEditor")
        Me.legendBorderColorEditor.Name = "legendBorderColorEditor"
        '
        'label3
        '
        resources.ApplyResources(Me.label3, "label3")
        Me.label3.Name = "label3"
        '
        'label2
        '
        resources.ApplyResources(Me.label2, "label2")
        Me.label2.Name = "label2"
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'includeLineLayer
        '
        Me.includeLineLayer.BackColor = System.Drawing.Color.Transparent
        Me.includeLineLayer.BackColorInternal = System.Drawing.Color.Transparent
        Me.includeLineLayer.Checked = True
        Me.includeLineLayer.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.includeLineLayer, "includeLineLayer")
        Me.includeLineLayer.Name = "includeLineLayer"
        '
        'includeColumnLayer
        '
        Me.includeColumnLayer.BackColor = System.Drawing.Color.Transparent
        Me.includeColumnLayer.BackColorInternal = System.Drawing.Color.Transparent
        Me.includeColumnLayer.Checked = True
        Me.includeColumnLayer.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.includeColumnLayer, "includeColumnLayer")
        Me.includeColumnLayer.Name = "includeColumnLayer"
        '
        'includeScatterLayer
        '
        Me.includeScatterLayer.BackColor = System.Drawing.Color.Transparent
        Me.includeScatterLayer.BackColorInternal = System.Drawing.Color.Transparent
        Me.includeScatterLayer.Checked = True
        Me.includeScatterLayer.CheckState = System.Windows.Forms.CheckState.Checked
        resources.ApplyResources(Me.includeScatterLayer, "includeScatterLayer")
        Me.includeScatterLayer.Name = "includeScatterLayer"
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
        Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
        Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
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
        'CompositeLegend
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.ultraChart1)
        Me.Controls.Add(Me.splitter1)
        Me.Controls.Add(Me.axisBox)
        Me.Controls.Add(Me.splitter2)
        Me.Controls.Add(Me.ultraExpandableGroupBox1)
        Me.Name = "CompositeLegend"
        CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.axisBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.axisBox.ResumeLayout(False)
        Me.axisBox.PerformLayout()
        CType(Me.legendPositionEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.legendFillColorEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.legendBorderColorEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.includeLineLayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.includeColumnLayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.includeScatterLayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox1.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Private splitter1 As System.Windows.Forms.Splitter
    Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
    Private axisBox As Infragistics.Win.Misc.UltraGroupBox
    Private splitter2 As System.Windows.Forms.Splitter
    Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents includeLineLayer As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents includeColumnLayer As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents includeScatterLayer As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents legendPositionEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents legendFillColorEditor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private WithEvents legendBorderColorEditor As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Private label1 As System.Windows.Forms.Label
    Private label2 As System.Windows.Forms.Label
    Private label3 As System.Windows.Forms.Label
End Class
End Namespace
