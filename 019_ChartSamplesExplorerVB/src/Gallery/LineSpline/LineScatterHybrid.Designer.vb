Namespace Gallery.LineSpline
Partial Class LineScatterHybrid
	''' <summary>
	''' Required designer variable.
	''' </summary>
	Private components As System.ComponentModel.Container = Nothing

	''' <summary>
	''' Clean up any resources being used.
	''' </summary>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso (components IsNot Nothing) Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	#Region "Windows Form Designer generated code"

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	Private Sub InitializeComponent()
		Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(LineScatterHybrid))
		Dim paintElement1 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement2 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement3 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement4 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement5 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim scatterLineAppearance1 As New Infragistics.UltraChart.Resources.Appearance.ScatterLineAppearance()
		Dim dataAppearance1 As New Infragistics.UltraChart.Resources.Appearance.DataAppearance()
		Dim dataAppearance2 As New Infragistics.UltraChart.Resources.Appearance.DataAppearance()
		Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
		Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
		Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
		Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
		CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraExpandableGroupBox1.SuspendLayout()
		Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
		CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		' ultraExpandableGroupBox1
		resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
		Me.ultraExpandableGroupBox1.ContentPadding.Bottom = 5
		Me.ultraExpandableGroupBox1.ContentPadding.Left = 5
		Me.ultraExpandableGroupBox1.ContentPadding.Right = 5
		Me.ultraExpandableGroupBox1.ContentPadding.Top = 5
		Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
		Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(648, 128)
		Me.ultraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
		Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
		Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
		Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
		' ultraExpandableGroupBoxPanel1
		Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraLabel1)
		resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
		Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
		' ultraLabel1
		resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
		Me.ultraLabel1.Name = "ultraLabel1"
		' ultraChart1
		Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ScatterLine
		resources.ApplyResources(Me.ultraChart1, "ultraChart1")
		Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CInt((CByte(255))), CInt((CByte(248))), CInt((CByte(220))))
		Me.ultraChart1.Axis.X.Extent = 40
		Me.ultraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7F)
		Me.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		Me.ultraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Square
		Me.ultraChart1.Axis.X.LineThickness = 1
		Me.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.X.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.X.TickmarkInterval = 10
		Me.ultraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
		Me.ultraChart1.Axis.X.Visible = True
		Me.ultraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7F)
		Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
		Me.ultraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X2.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Square
		Me.ultraChart1.Axis.X2.LineThickness = 1
		Me.ultraChart1.Axis.X2.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.X2.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.X2.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.X2.Visible = True
		Me.ultraChart1.Axis.Y.Extent = 40
		Me.ultraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7F)
		Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		Me.ultraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Square
		Me.ultraChart1.Axis.Y.LineThickness = 1
		Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.Y.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.Y.TickmarkInterval = 10
		Me.ultraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
		Me.ultraChart1.Axis.Y.Visible = True
		Me.ultraChart1.Axis.Y2.Extent = 40
		Me.ultraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7F)
		Me.ultraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		Me.ultraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y2.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Square
		Me.ultraChart1.Axis.Y2.LineThickness = 1
		Me.ultraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.Y2.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.Y2.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.Y2.TickmarkInterval = 10
		Me.ultraChart1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
		Me.ultraChart1.Axis.Y2.Visible = True
		Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		Me.ultraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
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
		Me.ultraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.Z2.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Axis.Z2.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.Z2.Visible = False
		Me.ultraChart1.Border.CornerRadius = 5
		Me.ultraChart1.ColorModel.AlphaLevel = CByte(150)
		Me.ultraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
		paintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		paintElement1.Fill = System.Drawing.Color.FromArgb(CInt((CByte(215))), CInt((CByte(0))), CInt((CByte(5))))
		paintElement1.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalRight
		paintElement1.FillStopColor = System.Drawing.Color.FromArgb(CInt((CByte(254))), CInt((CByte(117))), CInt((CByte(16))))
		paintElement1.Stroke = System.Drawing.Color.Transparent
		paintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		paintElement2.Fill = System.Drawing.Color.FromArgb(CInt((CByte(108))), CInt((CByte(162))), CInt((CByte(36))))
		paintElement2.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalRight
		paintElement2.FillStopColor = System.Drawing.Color.FromArgb(CInt((CByte(148))), CInt((CByte(244))), CInt((CByte(17))))
		paintElement2.Stroke = System.Drawing.Color.Transparent
		paintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		paintElement3.Fill = System.Drawing.Color.FromArgb(CInt((CByte(7))), CInt((CByte(108))), CInt((CByte(176))))
		paintElement3.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalRight
		paintElement3.FillStopColor = System.Drawing.Color.FromArgb(CInt((CByte(53))), CInt((CByte(200))), CInt((CByte(255))))
		paintElement3.Stroke = System.Drawing.Color.Transparent
		paintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		paintElement4.Fill = System.Drawing.Color.FromArgb(CInt((CByte(230))), CInt((CByte(190))), CInt((CByte(2))))
		paintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalRight
		paintElement4.FillStopColor = System.Drawing.Color.FromArgb(CInt((CByte(255))), CInt((CByte(255))), CInt((CByte(81))))
		paintElement4.Stroke = System.Drawing.Color.Transparent
		paintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		paintElement5.Fill = System.Drawing.Color.FromArgb(CInt((CByte(252))), CInt((CByte(122))), CInt((CByte(10))))
		paintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalRight
		paintElement5.FillStopColor = System.Drawing.Color.FromArgb(CInt((CByte(255))), CInt((CByte(208))), CInt((CByte(66))))
		paintElement5.Stroke = System.Drawing.Color.Transparent
		Me.ultraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement1, paintElement2, paintElement3, paintElement4, paintElement5})
		Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
		Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ultraChart1.Name = "ultraChart1"
		dataAppearance1.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
		scatterLineAppearance1.LineData = dataAppearance1
		dataAppearance2.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
		scatterLineAppearance1.ScatterData = dataAppearance2
		Me.ultraChart1.ScatterLineChart = scatterLineAppearance1
		Me.ultraChart1.TitleTop.Visible = False
		Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8F)
		Me.ultraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
		Me.ultraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.Color.White
		Me.Controls.Add(Me.ultraChart1)
		Me.Controls.Add(Me.ultraExpandableGroupBox1)
		Me.Name = "LineScatterHybrid"
		CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraExpandableGroupBox1.ResumeLayout(False)
		Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
		CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	#End Region

	Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
	Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
	Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
	Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
End Namespace
