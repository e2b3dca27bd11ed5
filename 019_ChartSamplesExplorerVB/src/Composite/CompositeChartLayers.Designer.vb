Imports Infragistics.UltraChart.Resources.Appearance

Namespace Composite

	Partial Class CompositeChartLayers
		Inherits System.Windows.Forms.Form

		Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
		Private axisBox As Infragistics.Win.Misc.UltraGroupBox
		Private splitter1 As System.Windows.Forms.Splitter
		Private splitter2 As System.Windows.Forms.Splitter
		Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
		Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
		Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
		Private WithEvents areaLayerEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
		Private WithEvents lineLayerEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
		Private WithEvents splineLayerEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
		Private WithEvents splineAreaLayerEditor As Infragistics.Win.UltraWinEditors.UltraComboEditor
		Private label1 As System.Windows.Forms.Label
		Private label2 As System.Windows.Forms.Label
		Private label3 As System.Windows.Forms.Label
		Private label4 As System.Windows.Forms.Label
		Private components As System.ComponentModel.Container = Nothing

		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing AndAlso (Not Me.components Is Nothing) Then
				Me.components.Dispose()
			End If
			MyBase.Dispose(disposing)
		End Sub

		Private Sub InitializeComponent()
			Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(CompositeChartLayers))
			Dim PaintElement10 As PaintElement = New PaintElement()
			Dim ChartArea1 As ChartArea = New ChartArea()
			Dim AxisItem1 As AxisItem = New AxisItem()
			Dim AxisItem2 As AxisItem = New AxisItem()
			Dim PaintElement1 As PaintElement = New PaintElement()
			Dim PaintElement2 As PaintElement = New PaintElement()
			Dim ChartArea2 As ChartArea = New ChartArea()
			Dim AxisItem3 As AxisItem = New AxisItem()
			Dim AxisItem4 As AxisItem = New AxisItem()
			Dim PaintElement3 As PaintElement = New PaintElement()
			Dim PaintElement4 As PaintElement = New PaintElement()
			Dim NumericSeries5 As NumericSeries = New NumericSeries()
			Dim PaintElement44 As PaintElement = New PaintElement()
			Dim NumericDataPoint25 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement59 As PaintElement = New PaintElement()
			Dim NumericDataPoint26 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement60 As PaintElement = New PaintElement()
			Dim NumericDataPoint27 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement61 As PaintElement = New PaintElement()
			Dim NumericDataPoint28 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement62 As PaintElement = New PaintElement()
			Dim NumericDataPoint29 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement63 As PaintElement = New PaintElement()
			Dim NumericDataPoint30 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement64 As PaintElement = New PaintElement()
			Dim NumericSeries6 As NumericSeries = New NumericSeries()
			Dim PaintElement65 As PaintElement = New PaintElement()
			Dim NumericDataPoint31 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement66 As PaintElement = New PaintElement()
			Dim NumericDataPoint32 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement67 As PaintElement = New PaintElement()
			Dim NumericDataPoint33 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement68 As PaintElement = New PaintElement()
			Dim NumericDataPoint34 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement69 As PaintElement = New PaintElement()
			Dim NumericDataPoint35 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement70 As PaintElement = New PaintElement()
			Dim NumericDataPoint36 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement71 As PaintElement = New PaintElement()
			Dim NumericSeries7 As NumericSeries = New NumericSeries()
			Dim PaintElement72 As PaintElement = New PaintElement()
			Dim NumericDataPoint37 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement73 As PaintElement = New PaintElement()
			Dim NumericDataPoint38 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement74 As PaintElement = New PaintElement()
			Dim NumericDataPoint39 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement75 As PaintElement = New PaintElement()
			Dim NumericDataPoint40 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement76 As PaintElement = New PaintElement()
			Dim NumericDataPoint41 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement77 As PaintElement = New PaintElement()
			Dim NumericDataPoint42 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement78 As PaintElement = New PaintElement()
			Dim NumericSeries8 As NumericSeries = New NumericSeries()
			Dim PaintElement79 As PaintElement = New PaintElement()
			Dim NumericDataPoint43 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement80 As PaintElement = New PaintElement()
			Dim NumericDataPoint44 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement81 As PaintElement = New PaintElement()
			Dim NumericDataPoint45 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement82 As PaintElement = New PaintElement()
			Dim NumericDataPoint46 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement83 As PaintElement = New PaintElement()
			Dim NumericDataPoint47 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement84 As PaintElement = New PaintElement()
			Dim NumericDataPoint48 As NumericDataPoint = New NumericDataPoint()
			Dim PaintElement85 As PaintElement = New PaintElement()
			Dim GradientEffect10 As GradientEffect = New GradientEffect()
			Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
			Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
			Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
			Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
			Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
			Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
			Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
			Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
			Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
			Me.axisBox = New Infragistics.Win.Misc.UltraGroupBox()
			Me.splineAreaLayerEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
			Me.label4 = New System.Windows.Forms.Label()
			Me.label3 = New System.Windows.Forms.Label()
			Me.label2 = New System.Windows.Forms.Label()
			Me.label1 = New System.Windows.Forms.Label()
			Me.splineLayerEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
			Me.lineLayerEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
			Me.areaLayerEditor = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
			Me.splitter1 = New System.Windows.Forms.Splitter()
			Me.splitter2 = New System.Windows.Forms.Splitter()
			Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
			Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
			Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
			CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.axisBox, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.axisBox.SuspendLayout()
			CType(Me.splineAreaLayerEditor, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.splineLayerEditor, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.lineLayerEditor, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.areaLayerEditor, System.ComponentModel.ISupportInitialize).BeginInit()
			CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.ultraExpandableGroupBox1.SuspendLayout()
			Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
			Me.SuspendLayout()
			'
			'ultraChart1
			'
			Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.Composite
			resources.ApplyResources(Me.ultraChart1, "ultraChart1")
			Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(255, 248, 220)
			PaintElement10.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			PaintElement10.Fill = System.Drawing.Color.FromArgb(255, 248, 220)
			Me.ultraChart1.Axis.PE = PaintElement10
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
			Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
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
			Me.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.X2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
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
			Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.Transparent
			Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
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
			Me.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Y2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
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
			Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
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
			Me.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Z2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
			Me.ultraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Z2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Z2.Visible = False
			Me.ultraChart1.BackColor = System.Drawing.Color.LightSteelBlue
			Me.ultraChart1.Border.CornerRadius = 5
			Me.ultraChart1.ColorModel.AlphaLevel = CType(150, Byte)
			AxisItem1.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.String
			AxisItem1.Extent = 40
			AxisItem1.Key = "axisX"
			AxisItem1.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			AxisItem1.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			AxisItem1.Labels.ItemFormatString = "<ITEM_LABEL>"
			AxisItem1.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			AxisItem1.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			AxisItem1.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
			AxisItem1.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			AxisItem1.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			AxisItem1.LineThickness = 1
			AxisItem1.MajorGridLines.AlphaLevel = CType(255, Byte)
			AxisItem1.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			AxisItem1.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			AxisItem1.MajorGridLines.Visible = True
			AxisItem1.MinorGridLines.AlphaLevel = CType(255, Byte)
			AxisItem1.MinorGridLines.Color = System.Drawing.Color.LightGray
			AxisItem1.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			AxisItem1.MinorGridLines.Visible = False
			AxisItem1.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.X_Axis
			AxisItem1.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.GroupBySeries
			AxisItem2.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.Numeric
			AxisItem2.Extent = 20
			AxisItem2.Key = "axisY"
			AxisItem2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			AxisItem2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			AxisItem2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
			AxisItem2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
			AxisItem2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			AxisItem2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
			AxisItem2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			AxisItem2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			AxisItem2.LineThickness = 1
			AxisItem2.MajorGridLines.AlphaLevel = CType(255, Byte)
			AxisItem2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			AxisItem2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			AxisItem2.MajorGridLines.Visible = True
			AxisItem2.MinorGridLines.AlphaLevel = CType(255, Byte)
			AxisItem2.MinorGridLines.Color = System.Drawing.Color.LightGray
			AxisItem2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			AxisItem2.MinorGridLines.Visible = False
			AxisItem2.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.Y_Axis
			AxisItem2.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.ContinuousData
			AxisItem2.TickmarkInterval = 0.1R
			AxisItem2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
			ChartArea1.Axes.Add(AxisItem1)
			ChartArea1.Axes.Add(AxisItem2)
			ChartArea1.Border.CornerRadius = 33
			ChartArea1.Border.Raised = True
			ChartArea1.Bounds = New System.Drawing.Rectangle(0, 0, 100, 50)
			ChartArea1.BoundsMeasureType = Infragistics.UltraChart.Shared.Styles.MeasureType.Percentage
			PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			ChartArea1.GridPE = PaintElement1
			ChartArea1.Key = "topArea"
			ChartArea1.PE = PaintElement2
			AxisItem3.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.String
			AxisItem3.Extent = 40
			AxisItem3.Key = "axisX"
			AxisItem3.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			AxisItem3.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			AxisItem3.Labels.ItemFormatString = "<ITEM_LABEL>"
			AxisItem3.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			AxisItem3.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			AxisItem3.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
			AxisItem3.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			AxisItem3.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			AxisItem3.LineThickness = 1
			AxisItem3.MajorGridLines.AlphaLevel = CType(255, Byte)
			AxisItem3.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			AxisItem3.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			AxisItem3.MajorGridLines.Visible = True
			AxisItem3.MinorGridLines.AlphaLevel = CType(255, Byte)
			AxisItem3.MinorGridLines.Color = System.Drawing.Color.LightGray
			AxisItem3.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			AxisItem3.MinorGridLines.Visible = False
			AxisItem3.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.X_Axis
			AxisItem3.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.GroupBySeries
			AxisItem4.DataType = Infragistics.UltraChart.Shared.Styles.AxisDataType.Numeric
			AxisItem4.Extent = 20
			AxisItem4.Key = "axisY"
			AxisItem4.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
			AxisItem4.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			AxisItem4.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
			AxisItem4.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
			AxisItem4.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			AxisItem4.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
			AxisItem4.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			AxisItem4.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			AxisItem4.LineThickness = 1
			AxisItem4.MajorGridLines.AlphaLevel = CType(255, Byte)
			AxisItem4.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			AxisItem4.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			AxisItem4.MajorGridLines.Visible = True
			AxisItem4.MinorGridLines.AlphaLevel = CType(255, Byte)
			AxisItem4.MinorGridLines.Color = System.Drawing.Color.LightGray
			AxisItem4.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			AxisItem4.MinorGridLines.Visible = False
			AxisItem4.OrientationType = Infragistics.UltraChart.Shared.Styles.AxisNumber.Y_Axis
			AxisItem4.SetLabelAxisType = Infragistics.UltraChart.Core.Layers.SetLabelAxisType.ContinuousData
			AxisItem4.TickmarkInterval = 0.1R
			AxisItem4.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
			ChartArea2.Axes.Add(AxisItem3)
			ChartArea2.Axes.Add(AxisItem4)
			ChartArea2.Border.CornerRadius = 33
			ChartArea2.Border.Raised = True
			ChartArea2.Bounds = New System.Drawing.Rectangle(0, 50, 100, 50)
			ChartArea2.BoundsMeasureType = Infragistics.UltraChart.Shared.Styles.MeasureType.Percentage
			PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			ChartArea2.GridPE = PaintElement3
			ChartArea2.Key = "bottomArea"
			ChartArea2.PE = PaintElement4
			Me.ultraChart1.CompositeChart.ChartAreas.Add(ChartArea1)
			Me.ultraChart1.CompositeChart.ChartAreas.Add(ChartArea2)
			NumericSeries5.Key = "series1"
			resources.ApplyResources(NumericSeries5, "NumericSeries5")
			PaintElement44.Fill = System.Drawing.Color.Green
			NumericSeries5.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement44})
			resources.ApplyResources(NumericDataPoint25, "NumericDataPoint25")
			PaintElement59.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint25.PE = PaintElement59
			NumericDataPoint25.Value = 10.0R
			resources.ApplyResources(NumericDataPoint26, "NumericDataPoint26")
			PaintElement60.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint26.PE = PaintElement60
			NumericDataPoint26.Value = 16.0R
			resources.ApplyResources(NumericDataPoint27, "NumericDataPoint27")
			PaintElement61.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint27.PE = PaintElement61
			NumericDataPoint27.Value = 12.0R
			resources.ApplyResources(NumericDataPoint28, "NumericDataPoint28")
			PaintElement62.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint28.PE = PaintElement62
			NumericDataPoint28.Value = 18.0R
			resources.ApplyResources(NumericDataPoint29, "NumericDataPoint29")
			PaintElement63.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint29.PE = PaintElement63
			NumericDataPoint29.Value = 14.0R
			resources.ApplyResources(NumericDataPoint30, "NumericDataPoint30")
			PaintElement64.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint30.PE = PaintElement64
			NumericDataPoint30.Value = 19.0R
			NumericSeries5.Points.AddRange(New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint() {NumericDataPoint25, NumericDataPoint26, NumericDataPoint27, NumericDataPoint28, NumericDataPoint29, NumericDataPoint30})
			NumericSeries6.Key = "series2"
			resources.ApplyResources(NumericSeries6, "NumericSeries6")
			PaintElement65.Fill = System.Drawing.Color.Blue
			NumericSeries6.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement65})
			resources.ApplyResources(NumericDataPoint31, "NumericDataPoint31")
			PaintElement66.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint31.PE = PaintElement66
			NumericDataPoint31.Value = 8.0R
			resources.ApplyResources(NumericDataPoint32, "NumericDataPoint32")
			PaintElement67.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint32.PE = PaintElement67
			NumericDataPoint32.Value = 8.0R
			resources.ApplyResources(NumericDataPoint33, "NumericDataPoint33")
			PaintElement68.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint33.PE = PaintElement68
			NumericDataPoint33.Value = 12.0R
			resources.ApplyResources(NumericDataPoint34, "NumericDataPoint34")
			PaintElement69.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint34.PE = PaintElement69
			NumericDataPoint34.Value = 8.0R
			resources.ApplyResources(NumericDataPoint35, "NumericDataPoint35")
			PaintElement70.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint35.PE = PaintElement70
			NumericDataPoint35.Value = 7.0R
			resources.ApplyResources(NumericDataPoint36, "NumericDataPoint36")
			PaintElement71.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint36.PE = PaintElement71
			NumericDataPoint36.Value = 6.0R
			NumericSeries6.Points.AddRange(New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint() {NumericDataPoint31, NumericDataPoint32, NumericDataPoint33, NumericDataPoint34, NumericDataPoint35, NumericDataPoint36})
			NumericSeries7.Key = "series3"
			resources.ApplyResources(NumericSeries7, "NumericSeries7")
			PaintElement72.Fill = System.Drawing.Color.Yellow
			NumericSeries7.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement72})
			resources.ApplyResources(NumericDataPoint37, "NumericDataPoint37")
			PaintElement73.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint37.PE = PaintElement73
			NumericDataPoint37.Value = 21.0R
			resources.ApplyResources(NumericDataPoint38, "NumericDataPoint38")
			PaintElement74.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint38.PE = PaintElement74
			NumericDataPoint38.Value = 25.0R
			resources.ApplyResources(NumericDataPoint39, "NumericDataPoint39")
			PaintElement75.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint39.PE = PaintElement75
			NumericDataPoint39.Value = 18.0R
			resources.ApplyResources(NumericDataPoint40, "NumericDataPoint40")
			PaintElement76.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint40.PE = PaintElement76
			NumericDataPoint40.Value = 28.0R
			resources.ApplyResources(NumericDataPoint41, "NumericDataPoint41")
			PaintElement77.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint41.PE = PaintElement77
			NumericDataPoint41.Value = 17.0R
			resources.ApplyResources(NumericDataPoint42, "NumericDataPoint42")
			PaintElement78.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint42.PE = PaintElement78
			NumericDataPoint42.Value = 5.0R
			NumericSeries7.Points.AddRange(New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint() {NumericDataPoint37, NumericDataPoint38, NumericDataPoint39, NumericDataPoint40, NumericDataPoint41, NumericDataPoint42})
			NumericSeries8.Key = "series4"
			resources.ApplyResources(NumericSeries8, "NumericSeries8")
			PaintElement79.Fill = System.Drawing.Color.Red
			NumericSeries8.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement79})
			resources.ApplyResources(NumericDataPoint43, "NumericDataPoint43")
			PaintElement80.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint43.PE = PaintElement80
			NumericDataPoint43.Value = 32.0R
			resources.ApplyResources(NumericDataPoint44, "NumericDataPoint44")
			PaintElement81.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint44.PE = PaintElement81
			NumericDataPoint44.Value = 21.0R
			resources.ApplyResources(NumericDataPoint45, "NumericDataPoint45")
			PaintElement82.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint45.PE = PaintElement82
			NumericDataPoint45.Value = 27.0R
			resources.ApplyResources(NumericDataPoint46, "NumericDataPoint46")
			PaintElement83.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint46.PE = PaintElement83
			NumericDataPoint46.Value = 17.0R
			resources.ApplyResources(NumericDataPoint47, "NumericDataPoint47")
			PaintElement84.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint47.PE = PaintElement84
			NumericDataPoint47.Value = 24.0R
			resources.ApplyResources(NumericDataPoint48, "NumericDataPoint48")
			PaintElement85.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
			NumericDataPoint48.PE = PaintElement85
			NumericDataPoint48.Value = 25.0R
			NumericSeries8.Points.AddRange(New Infragistics.UltraChart.Resources.Appearance.NumericDataPoint() {NumericDataPoint43, NumericDataPoint44, NumericDataPoint45, NumericDataPoint46, NumericDataPoint47, NumericDataPoint48})
			Me.ultraChart1.CompositeChart.Series.AddRange(New Infragistics.UltraChart.Data.Series.ISeries() {NumericSeries5, NumericSeries6, NumericSeries7, NumericSeries8})
			Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
			Me.ultraChart1.Data.EmptyStyle.Text = resources.GetString("resource.Text")
			Me.ultraChart1.Effects.Effects.Add(GradientEffect10)
			Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
			Me.ultraChart1.Name = "ultraChart1"
			Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
			Me.ultraChart1.Tooltips.HighlightDataPoint = False
			'
			'axisBox
			'
			resources.ApplyResources(Me.axisBox, "axisBox")
			Me.axisBox.Controls.Add(Me.splineAreaLayerEditor)
			Me.axisBox.Controls.Add(Me.label4)
			Me.axisBox.Controls.Add(Me.label3)
			Me.axisBox.Controls.Add(Me.label2)
			Me.axisBox.Controls.Add(Me.label1)
			Me.axisBox.Controls.Add(Me.splineLayerEditor)
			Me.axisBox.Controls.Add(Me.lineLayerEditor)
			Me.axisBox.Controls.Add(Me.areaLayerEditor)
			Me.axisBox.Name = "axisBox"
			'
			'splineAreaLayerEditor
			'
			resources.ApplyResources(Me.splineAreaLayerEditor, "splineAreaLayerEditor")
			Me.splineAreaLayerEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
			ValueListItem1.DataValue = "Chart Area 1"
			resources.ApplyResources(ValueListItem1, "valueListItem1")
			ValueListItem1.ForceApplyResources = ""
			ValueListItem2.DataValue = "Chart Area 2"
			resources.ApplyResources(ValueListItem2, "valueListItem2")
			ValueListItem2.ForceApplyResources = ""
			Me.splineAreaLayerEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
			Me.splineAreaLayerEditor.Name = "splineAreaLayerEditor"
			Me.splineAreaLayerEditor.Nullable = False
			'
			'label4
			'
			resources.ApplyResources(Me.label4, "label4")
			Me.label4.Name = "label4"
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
			'splineLayerEditor
			'
			resources.ApplyResources(Me.splineLayerEditor, "splineLayerEditor")
			Me.splineLayerEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
			ValueListItem3.DataValue = "Chart Area 1"
			resources.ApplyResources(ValueListItem3, "valueListItem3")
			ValueListItem3.ForceApplyResources = ""
			ValueListItem4.DataValue = "Chart Area 2"
			resources.ApplyResources(ValueListItem4, "valueListItem4")
			ValueListItem4.ForceApplyResources = ""
			Me.splineLayerEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
			Me.splineLayerEditor.Name = "splineLayerEditor"
			Me.splineLayerEditor.Nullable = False
			'
			'lineLayerEditor
			'
			resources.ApplyResources(Me.lineLayerEditor, "lineLayerEditor")
			Me.lineLayerEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
			ValueListItem5.DataValue = "Chart Area 1"
			resources.ApplyResources(ValueListItem5, "valueListItem5")
			ValueListItem5.ForceApplyResources = ""
			ValueListItem6.DataValue = "Chart Area 2"
			resources.ApplyResources(ValueListItem6, "valueListItem6")
			ValueListItem6.ForceApplyResources = ""
			Me.lineLayerEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6})
			Me.lineLayerEditor.Name = "lineLayerEditor"
			Me.lineLayerEditor.Nullable = False
			'
			'areaLayerEditor
			'
			resources.ApplyResources(Me.areaLayerEditor, "areaLayerEditor")
			Me.areaLayerEditor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
			ValueListItem7.DataValue = "Chart Area 1"
			resources.ApplyResources(ValueListItem7, "valueListItem7")
			ValueListItem7.ForceApplyResources = ""
			ValueListItem8.DataValue = "Chart Area 2"
			resources.ApplyResources(ValueListItem8, "valueListItem8")
			ValueListItem8.ForceApplyResources = ""
			Me.areaLayerEditor.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8})
			Me.areaLayerEditor.Name = "areaLayerEditor"
			Me.areaLayerEditor.Nullable = False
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
			Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OneNote
			'
			'ultraExpandableGroupBoxPanel1
			'
			resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
			Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraLabel1)
			Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
			'
			'ultraLabel1
			'
			resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
			Me.ultraLabel1.Name = "ultraLabel1"
			'
			'CompositeChartLayers
			'
			resources.ApplyResources(Me, "$this")
			Me.BackColor = System.Drawing.Color.White
			Me.Controls.Add(Me.splitter1)
			Me.Controls.Add(Me.ultraChart1)
			Me.Controls.Add(Me.axisBox)
			Me.Controls.Add(Me.splitter2)
			Me.Controls.Add(Me.ultraExpandableGroupBox1)
			Me.Name = "CompositeChartLayers"
			CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.axisBox, System.ComponentModel.ISupportInitialize).EndInit()
			Me.axisBox.ResumeLayout(False)
			Me.axisBox.PerformLayout()
			CType(Me.splineAreaLayerEditor, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.splineLayerEditor, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.lineLayerEditor, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.areaLayerEditor, System.ComponentModel.ISupportInitialize).EndInit()
			CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ultraExpandableGroupBox1.ResumeLayout(False)
			Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
			Me.ResumeLayout(False)

		End Sub
	End Class
End Namespace
