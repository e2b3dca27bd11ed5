Namespace Annotations
Partial Class SimpleAnnotations

	'''<summary>
	''' Clean up any resources being used.
	'''</summary>
	Protected Overloads Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub 'Dispose

	Private components As System.ComponentModel.Container = Nothing

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SimpleAnnotations))
        Dim lineAnnotation1 As Infragistics.UltraChart.Resources.Appearance.LineAnnotation = New Infragistics.UltraChart.Resources.Appearance.LineAnnotation()
        Dim ellipseAnnotation1 As Infragistics.UltraChart.Resources.Appearance.EllipseAnnotation = New Infragistics.UltraChart.Resources.Appearance.EllipseAnnotation()
        Dim paintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim calloutAnnotation1 As Infragistics.UltraChart.Resources.Appearance.CalloutAnnotation = New Infragistics.UltraChart.Resources.Appearance.CalloutAnnotation()
        Dim paintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim boxAnnotation1 As Infragistics.UltraChart.Resources.Appearance.BoxAnnotation = New Infragistics.UltraChart.Resources.Appearance.BoxAnnotation()
        Dim paintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim lineImageAnnotation1 As Infragistics.UltraChart.Resources.Appearance.LineImageAnnotation = New Infragistics.UltraChart.Resources.Appearance.LineImageAnnotation()
        Dim paintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement7 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement8 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.label1 = New System.Windows.Forms.Label()
        Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.checkBox5 = New System.Windows.Forms.CheckBox()
        Me.checkBox4 = New System.Windows.Forms.CheckBox()
        Me.checkBox3 = New System.Windows.Forms.CheckBox()
        Me.checkBox2 = New System.Windows.Forms.CheckBox()
        Me.checkBox1 = New System.Windows.Forms.CheckBox()
        CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraExpandableGroupBox1.SuspendLayout()
        Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ultraChart1
        '
        Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.BubbleChart
        resources.ApplyResources(Me.ultraChart1, "ultraChart1")
        lineAnnotation1.Color = System.Drawing.Color.Black
        lineAnnotation1.Location.Column = 0
        lineAnnotation1.Location.LocationX = CType(330, Double)
        lineAnnotation1.Location.LocationY = CType(55, Double)
        lineAnnotation1.Location.Row = 0
        lineAnnotation1.Location.Type = Infragistics.UltraChart.Shared.Styles.LocationType.PixelCoordinates
        lineAnnotation1.Location.ValueX = CType(0, Double)
        lineAnnotation1.Location.ValueY = CType(0, Double)
        lineAnnotation1.Offset.Column = 0
        lineAnnotation1.Offset.LocationX = CType(380, Double)
        lineAnnotation1.Offset.LocationY = CType(20, Double)
        lineAnnotation1.Offset.Row = 0
        lineAnnotation1.Offset.Type = Infragistics.UltraChart.Shared.Styles.LocationType.PixelCoordinates
        lineAnnotation1.Offset.ValueX = CType(0, Double)
        lineAnnotation1.Offset.ValueY = CType(0, Double)
        lineAnnotation1.Style.EndStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.ArrowAnchor
        lineAnnotation1.Style.MidPointAnchors = True
        lineAnnotation1.Style.StartStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.RoundAnchor
        ellipseAnnotation1.Height = 25
        ellipseAnnotation1.Location.Column = 0
        ellipseAnnotation1.Location.LocationX = CType(0, Double)
        ellipseAnnotation1.Location.LocationY = CType(0, Double)
        ellipseAnnotation1.Location.Row = 0
        ellipseAnnotation1.Location.Type = Infragistics.UltraChart.Shared.Styles.LocationType.DataValues
        ellipseAnnotation1.Location.ValueX = CType(2, Double)
        ellipseAnnotation1.Location.ValueY = CType(- 50, Double)
        ellipseAnnotation1.OutlineDrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        paintElement1.Fill = System.Drawing.Color.Moccasin
        ellipseAnnotation1.PE = paintElement1
        resources.ApplyResources(ellipseAnnotation1, "EllipseAnnotation1")
        ellipseAnnotation1.TextStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
        calloutAnnotation1.Border.CornerRadius = 3
        calloutAnnotation1.Height = 25
        calloutAnnotation1.Location.Column = 0
        calloutAnnotation1.Location.LocationX = CType(224, Double)
        calloutAnnotation1.Location.LocationY = CType(87, Double)
        calloutAnnotation1.Location.Row = 0
        calloutAnnotation1.Location.Type = Infragistics.UltraChart.Shared.Styles.LocationType.PixelCoordinates
        calloutAnnotation1.Location.ValueX = CType(0, Double)
        calloutAnnotation1.Location.ValueY = CType(0, Double)
        calloutAnnotation1.Offset.Column = 0
        calloutAnnotation1.Offset.LocationX = CType(110, Double)
        calloutAnnotation1.Offset.LocationY = CType(30, Double)
        calloutAnnotation1.Offset.Row = 0
        calloutAnnotation1.Offset.Type = Infragistics.UltraChart.Shared.Styles.LocationType.PixelCoordinates
        calloutAnnotation1.Offset.ValueX = CType(0, Double)
        calloutAnnotation1.Offset.ValueY = CType(0, Double)
        paintElement2.Fill = System.Drawing.Color.White
        calloutAnnotation1.PE = paintElement2
        resources.ApplyResources(calloutAnnotation1, "CalloutAnnotation1")
        calloutAnnotation1.TextStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        calloutAnnotation1.TextStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
        boxAnnotation1.Height = - 1
        boxAnnotation1.Location.Column = 0
        boxAnnotation1.Location.LocationX = CType(80, Double)
        boxAnnotation1.Location.LocationY = CType(50, Double)
        boxAnnotation1.Location.Row = 0
        boxAnnotation1.Location.Type = Infragistics.UltraChart.Shared.Styles.LocationType.Percentage
        boxAnnotation1.Location.ValueX = CType(0, Double)
        boxAnnotation1.Location.ValueY = CType(0, Double)
        paintElement3.Fill = System.Drawing.Color.White
        boxAnnotation1.PE = paintElement3
        resources.ApplyResources(boxAnnotation1, "BoxAnnotation1")
        boxAnnotation1.TextStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
        boxAnnotation1.Width = - 1
        lineImageAnnotation1.Image = Nothing
        lineImageAnnotation1.LineStyle.EndStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.ArrowAnchor
        lineImageAnnotation1.LineStyle.StartStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.RoundAnchor
        lineImageAnnotation1.LineThickness = 3
        lineImageAnnotation1.Location.Column = 0
        lineImageAnnotation1.Location.LocationX = CType(0, Double)
        lineImageAnnotation1.Location.LocationY = CType(0, Double)
        lineImageAnnotation1.Location.Row = 0
        lineImageAnnotation1.Location.Type = Infragistics.UltraChart.Shared.Styles.LocationType.DataValues
        lineImageAnnotation1.Location.ValueX = CType(7.5, Double)
        lineImageAnnotation1.Location.ValueY = CType(- 125, Double)
        lineImageAnnotation1.Offset.Column = 0
        lineImageAnnotation1.Offset.LocationX = CType(230, Double)
        lineImageAnnotation1.Offset.LocationY = CType(240, Double)
        lineImageAnnotation1.Offset.Row = 0
        lineImageAnnotation1.Offset.Type = Infragistics.UltraChart.Shared.Styles.LocationType.PixelCoordinates
        lineImageAnnotation1.Offset.ValueX = CType(0, Double)
        lineImageAnnotation1.Offset.ValueY = CType(0, Double)
        Me.ultraChart1.Annotations.Annotations.Add(lineAnnotation1)
        Me.ultraChart1.Annotations.Annotations.Add(ellipseAnnotation1)
        Me.ultraChart1.Annotations.Annotations.Add(calloutAnnotation1)
        Me.ultraChart1.Annotations.Annotations.Add(boxAnnotation1)
        Me.ultraChart1.Annotations.Annotations.Add(lineImageAnnotation1)
        Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart1.Axis.X.Extent = 30
        Me.ultraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.X.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.ArrowAnchor
        Me.ultraChart1.Axis.X.LineThickness = 1
        Me.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart1.Axis.X.TickmarkInterval = 10
        Me.ultraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart1.Axis.X.Visible = True
        Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart1.Axis.X2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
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
        Me.ultraChart1.Axis.Y.Extent = 30
        Me.ultraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart1.Axis.Y.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.ArrowAnchor
        Me.ultraChart1.Axis.Y.LineThickness = 1
        Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart1.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart1.Axis.Y.TickmarkInterval = 10
        Me.ultraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart1.Axis.Y.Visible = True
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
        Me.ultraChart1.Border.CornerRadius = 5
        Me.ultraChart1.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ultraChart1.ColorModel.ColorBegin = System.Drawing.Color.Orange
        Me.ultraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        paintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        paintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        paintElement4.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        paintElement4.Stroke = System.Drawing.Color.Transparent
        paintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        paintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        paintElement5.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        paintElement5.Stroke = System.Drawing.Color.Transparent
        paintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement6.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        paintElement6.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        paintElement6.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        paintElement6.Stroke = System.Drawing.Color.Transparent
        paintElement7.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement7.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        paintElement7.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        paintElement7.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        paintElement7.Stroke = System.Drawing.Color.Transparent
        paintElement8.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement8.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        paintElement8.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        paintElement8.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        paintElement8.Stroke = System.Drawing.Color.Transparent
        Me.ultraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement4, paintElement5, paintElement6, paintElement7, paintElement8})
        Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart1.Name = "ultraChart1"
        Me.ultraChart1.TitleBottom.Visible = False
        Me.ultraChart1.TitleTop.Visible = False
        Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.ultraChart1.Tooltips.HighlightDataPoint = False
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
        Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'ultraExpandableGroupBoxPanel1
        '
        Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.label1)
        resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
        Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
        '
        'label1
        '
        resources.ApplyResources(Me.label1, "label1")
        Me.label1.Name = "label1"
        '
        'ultraGroupBox1
        '
        resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
        Me.ultraGroupBox1.Controls.Add(Me.checkBox5)
        Me.ultraGroupBox1.Controls.Add(Me.checkBox4)
        Me.ultraGroupBox1.Controls.Add(Me.checkBox3)
        Me.ultraGroupBox1.Controls.Add(Me.checkBox2)
        Me.ultraGroupBox1.Controls.Add(Me.checkBox1)
        Me.ultraGroupBox1.Name = "ultraGroupBox1"
        '
        'checkBox5
        '
        resources.ApplyResources(Me.checkBox5, "checkBox5")
        Me.checkBox5.Name = "checkBox5"
        '
        'checkBox4
        '
        resources.ApplyResources(Me.checkBox4, "checkBox4")
        Me.checkBox4.Name = "checkBox4"
        '
        'checkBox3
        '
        resources.ApplyResources(Me.checkBox3, "checkBox3")
        Me.checkBox3.Name = "checkBox3"
        '
        'checkBox2
        '
        resources.ApplyResources(Me.checkBox2, "checkBox2")
        Me.checkBox2.Name = "checkBox2"
        '
        'checkBox1
        '
        resources.ApplyResources(Me.checkBox1, "checkBox1")
        Me.checkBox1.Name = "checkBox1"
        '
        'SimpleAnnotations
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.ultraGroupBox1)
        Me.Controls.Add(Me.ultraExpandableGroupBox1)
        Me.Controls.Add(Me.ultraChart1)
        Me.Name = "SimpleAnnotations"
        CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraExpandableGroupBox1.ResumeLayout(False)
        Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
        CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
	Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private label1 As System.Windows.Forms.Label
	Private WithEvents checkBox5 As System.Windows.Forms.CheckBox
    Private WithEvents checkBox4 As System.Windows.Forms.CheckBox
    Private WithEvents checkBox3 As System.Windows.Forms.CheckBox
    Private WithEvents checkBox2 As System.Windows.Forms.CheckBox
    Private WithEvents checkBox1 As System.Windows.Forms.CheckBox
    Private ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
End Class
End Namespace
