Namespace Gallery.Area
	Partial Public Class Area
	   Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

	   ''' <summary>
	   ''' Disposes of the resources (other than memory) used by the <see cref="T:System.Windows.Forms.Form"></see>.
	   ''' </summary>
	   ''' <param name="disposing">true to release both managed and unmanaged resources; false to release only unmanaged resources.</param>
	   Protected Overrides Sub Dispose(disposing As Boolean)

		  If disposing Then

			 If Not (components Is Nothing) Then
				components.Dispose()
			 End If

		  End If

		  MyBase.Dispose(disposing)

	   End Sub

	   ' Required by the Windows Form Designer
	Private components As System.ComponentModel.Container = Nothing

	   ''' <summary>
	   ''' Required method for Designer support - do not modify
	   ''' the contents of this method with the code editor.
	   ''' </summary>
	   Private Sub InitializeComponent()
		  Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Area))
		  Dim areaChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance = New Infragistics.UltraChart.Resources.Appearance.AreaChartAppearance()
		  Dim paintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		  Dim paintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		  Dim paintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		  Dim paintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		  Dim paintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		  Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
		  Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
		  Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
		  Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
		  CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		  Me.ultraExpandableGroupBox1.SuspendLayout()
		  Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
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
		  Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(648, 128)
		  Me.ultraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
		  Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomOutsideBorder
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
		  'ultraChart1
		  '
		  Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart
		  resources.ApplyResources(Me.ultraChart1, "ultraChart1")
		  areaChartAppearance1.LineDrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
		  areaChartAppearance1.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle
		  areaChartAppearance1.LineStartCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle
		  Me.ultraChart1.AreaChart = areaChartAppearance1
		  Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
		  Me.ultraChart1.Axis.[X].Extent = 40
		  Me.ultraChart1.Axis.[X].Labels.Flip = True
		  Me.ultraChart1.Axis.[X].Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
		  Me.ultraChart1.Axis.[X].Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
		  Me.ultraChart1.Axis.[X].Labels.ItemFormatString = "<ITEM_LABEL>"
		  Me.ultraChart1.Axis.[X].Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Custom
		  Me.ultraChart1.Axis.[X].Labels.OrientationAngle = 225
		  Me.ultraChart1.Axis.[X].Labels.SeriesLabels.FormatString = ""
		  Me.ultraChart1.Axis.[X].Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
		  Me.ultraChart1.Axis.[X].Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		  Me.ultraChart1.Axis.[X].Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.[X].Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.[X].LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle
		  Me.ultraChart1.Axis.[X].LineThickness = 1
		  Me.ultraChart1.Axis.[X].MajorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.[X].MajorGridLines.Color = Color.Gainsboro
		  Me.ultraChart1.Axis.[X].MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.[X].MajorGridLines.Visible = True
		  Me.ultraChart1.Axis.[X].MinorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.[X].MinorGridLines.Color = Color.LightGray
		  Me.ultraChart1.Axis.[X].MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.[X].MinorGridLines.Visible = False
		  Me.ultraChart1.Axis.[X].Visible = True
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
		  Me.ultraChart1.Axis.X2.MajorGridLines.Color = Color.Gainsboro
		  Me.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.X2.MajorGridLines.Visible = True
		  Me.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.X2.MinorGridLines.Color = Color.LightGray
		  Me.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.X2.MinorGridLines.Visible = False
		  Me.ultraChart1.Axis.X2.Visible = False
		  Me.ultraChart1.Axis.[Y].Extent = 30
		  Me.ultraChart1.Axis.[Y].Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
		  Me.ultraChart1.Axis.[Y].Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		  Me.ultraChart1.Axis.[Y].Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		  Me.ultraChart1.Axis.[Y].Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		  Me.ultraChart1.Axis.[Y].Labels.SeriesLabels.FormatString = ""
		  Me.ultraChart1.Axis.[Y].Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		  Me.ultraChart1.Axis.[Y].Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		  Me.ultraChart1.Axis.[Y].Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.[Y].Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.[Y].LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Triangle
		  Me.ultraChart1.Axis.[Y].LineThickness = 1
		  Me.ultraChart1.Axis.[Y].MajorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.[Y].MajorGridLines.Color = Color.Gainsboro
		  Me.ultraChart1.Axis.[Y].MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.[Y].MajorGridLines.Visible = True
		  Me.ultraChart1.Axis.[Y].MinorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.[Y].MinorGridLines.Color = Color.LightGray
		  Me.ultraChart1.Axis.[Y].MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.[Y].MinorGridLines.Visible = False
		  Me.ultraChart1.Axis.[Y].TickmarkInterval = 50.0R
		  Me.ultraChart1.Axis.[Y].TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
		  Me.ultraChart1.Axis.[Y].Visible = True
		  Me.ultraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
		  Me.ultraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		  Me.ultraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		  Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
		  Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
		  Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		  Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.Y2.Labels.Visible = False
		  Me.ultraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.Y2.MajorGridLines.Color = Color.Gainsboro
		  Me.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.Y2.MajorGridLines.Visible = True
		  Me.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.Y2.MinorGridLines.Color = Color.LightGray
		  Me.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.Y2.MinorGridLines.Visible = False
		  Me.ultraChart1.Axis.Y2.Visible = False
		  Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
		  Me.ultraChart1.Axis.Z.Labels.ItemFormatString = ""
		  Me.ultraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		  Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
		  Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		  Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.Z.MajorGridLines.Color = Color.Gainsboro
		  Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
		  Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.Z.MinorGridLines.Color = Color.LightGray
		  Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.Z.MinorGridLines.Visible = False
		  Me.ultraChart1.Axis.Z.Visible = False
		  Me.ultraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
		  Me.ultraChart1.Axis.Z2.Labels.ItemFormatString = ""
		  Me.ultraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		  Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.[Near]
		  Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		  Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		  Me.ultraChart1.Axis.Z2.Labels.Visible = False
		  Me.ultraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.Z2.MajorGridLines.Color = Color.Gainsboro
		  Me.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.Z2.MajorGridLines.Visible = True
		  Me.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
		  Me.ultraChart1.Axis.Z2.MinorGridLines.Color = Color.LightGray
		  Me.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		  Me.ultraChart1.Axis.Z2.MinorGridLines.Visible = False
		  Me.ultraChart1.Axis.Z2.Visible = False
		  Me.ultraChart1.Border.CornerRadius = 5
		  Me.ultraChart1.ColorModel.AlphaLevel = CType(150, Byte)
		  Me.ultraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
		  paintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		  paintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
		  paintElement1.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
		  paintElement1.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
		  paintElement1.Stroke = Color.Transparent
		  paintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		  paintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
		  paintElement2.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
		  paintElement2.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
		  paintElement2.Stroke = Color.Transparent
		  paintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		  paintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
		  paintElement3.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
		  paintElement3.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
		  paintElement3.Stroke = Color.Transparent
		  paintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		  paintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
		  paintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
		  paintElement4.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
		  paintElement4.Stroke = Color.Transparent
		  paintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
		  paintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
		  paintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
		  paintElement5.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
		  paintElement5.Stroke = Color.Transparent
		  Me.ultraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement1, paintElement2, paintElement3, paintElement4, paintElement5})
		  Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		  Me.ultraChart1.Data.SwapRowsAndColumns = True
		  Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
		  Me.ultraChart1.Name = "ultraChart1"
		  Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
		  Me.ultraChart1.Tooltips.HighlightFillColor = Color.DimGray
		  Me.ultraChart1.Tooltips.HighlightOutlineColor = Color.DarkGray
		  resources.ApplyResources(Me, "$this")
		  Me.BackColor = Color.White
		  Me.Controls.Add(Me.ultraChart1)
		  Me.Controls.Add(Me.ultraExpandableGroupBox1)
		  Me.Name = "Area"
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
