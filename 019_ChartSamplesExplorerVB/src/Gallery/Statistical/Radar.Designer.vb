Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win.Misc
Imports System.Drawing

Namespace Gallery.Statistical
	Partial Public Class Radar
		''' <summary>
		''' Required designer variable.
		''' </summary>
		Private components As System.ComponentModel.Container = Nothing

		''' <summary>
		''' Clean up any resources being used.
		''' </summary>
		Protected Overrides Sub Dispose(disposing As Boolean)
			If disposing AndAlso (components IsNot Nothing) Then
				components.Dispose()
			End If
			MyBase.Dispose(disposing)
		End Sub

		#Region "Component Designer generated code"

		''' <summary>
		''' Required method for Designer support - do not modify
		''' the contents of this method with the code editor.
		''' </summary>
		Private Sub InitializeComponent()
			Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Radar))
			Dim paintElement1 As New PaintElement()
			Dim paintElement6 As New PaintElement()
			Dim paintElement8 As New PaintElement()
			Dim paintElement3 As New PaintElement()
			Dim paintElement2 As New PaintElement()
			Dim radarChartAppearance1 As New RadarChartAppearance()
			Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
			Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
			Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
			Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
			DirectCast(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.ultraExpandableGroupBox1.SuspendLayout()
			Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
			DirectCast(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
			Me.SuspendLayout()
			' 
			' ultraExpandableGroupBox1
			' 
			resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
			Me.ultraExpandableGroupBox1.ContentPadding.Bottom = 5
			Me.ultraExpandableGroupBox1.ContentPadding.Left = 5
			Me.ultraExpandableGroupBox1.ContentPadding.Right = 5
			Me.ultraExpandableGroupBox1.ContentPadding.Top = 5
			Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
			Me.ultraExpandableGroupBox1.ExpandedSize = New Size(648, 128)
			Me.ultraExpandableGroupBox1.HeaderClickAction = GroupBoxHeaderClickAction.ToggleExpansion
			Me.ultraExpandableGroupBox1.HeaderPosition = GroupBoxHeaderPosition.TopOutsideBorder
			Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
			Me.ultraExpandableGroupBox1.ViewStyle = GroupBoxViewStyle.Office2010
			' 
			' ultraExpandableGroupBoxPanel1
			' 
			Me.ultraExpandableGroupBoxPanel1.Controls.Add(Me.ultraLabel1)
			resources.ApplyResources(Me.ultraExpandableGroupBoxPanel1, "ultraExpandableGroupBoxPanel1")
			Me.ultraExpandableGroupBoxPanel1.Name = "ultraExpandableGroupBoxPanel1"
			' 
			' ultraLabel1
			' 
			resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
			Me.ultraLabel1.Name = "ultraLabel1"
			' 
			' ultraChart1
			' 
			Me.ultraChart1.ChartType = ChartType.RadarChart
			resources.ApplyResources(Me.ultraChart1, "ultraChart1")
			Me.ultraChart1.Axis.BackColor = Color.FromArgb(255, 248, 220)
			Me.ultraChart1.Axis.X.Labels.Font = New Font("Verdana", 7F)
			Me.ultraChart1.Axis.X.Labels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
			Me.ultraChart1.Axis.X.Labels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.X.Labels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.X.MajorGridLines.Color = Color.Gainsboro
			Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.X.MinorGridLines.Color = Color.LightGray
			Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.X.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.X.Visible = True
			Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
			Me.ultraChart1.Axis.X2.Labels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.X2.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.X2.Labels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.X2.Labels.Visible = False
			Me.ultraChart1.Axis.X2.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.X2.MajorGridLines.Color = Color.Gainsboro
			Me.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.X2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.X2.MinorGridLines.Color = Color.LightGray
			Me.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.X2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.X2.Visible = False
			Me.ultraChart1.Axis.Y.Labels.Font = New Font("Verdana", 7F)
			Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = StringAlignment.Far
			Me.ultraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
			Me.ultraChart1.Axis.Y.Labels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Far
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.Y.Labels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.Y.LineThickness = 1
			Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Y.MajorGridLines.Color = Color.Gainsboro
			Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Y.MinorGridLines.Color = Color.LightGray
			Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.Y.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Y.TickmarkInterval = 20
			Me.ultraChart1.Axis.Y.TickmarkStyle = AxisTickStyle.Smart
			Me.ultraChart1.Axis.Y.Visible = True
			Me.ultraChart1.Axis.Y2.Labels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
			Me.ultraChart1.Axis.Y2.Labels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.Y2.Labels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.Y2.Labels.Visible = False
			Me.ultraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Y2.MajorGridLines.Color = Color.Gainsboro
			Me.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.Y2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Y2.MinorGridLines.Color = Color.LightGray
			Me.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.Y2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Y2.Visible = False
			Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.Z.Labels.ItemFormatString = ""
			Me.ultraChart1.Axis.Z.Labels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.Z.Labels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Z.MajorGridLines.Color = Color.Gainsboro
			Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Z.MinorGridLines.Color = Color.LightGray
			Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.Z.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Z.Visible = False
			Me.ultraChart1.Axis.Z2.Labels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.Z2.Labels.ItemFormatString = ""
			Me.ultraChart1.Axis.Z2.Labels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Near
			Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
			Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.Z2.Labels.VerticalAlign = StringAlignment.Center
			Me.ultraChart1.Axis.Z2.Labels.Visible = False
			Me.ultraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Z2.MajorGridLines.Color = Color.Gainsboro
			Me.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.Z2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Z2.MinorGridLines.Color = Color.LightGray
			Me.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = LineDrawStyle.Dot
			Me.ultraChart1.Axis.Z2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Z2.Visible = False
			Me.ultraChart1.Border.CornerRadius = 5
			Me.ultraChart1.ColorModel.AlphaLevel = CByte(150)
			Me.ultraChart1.ColorModel.ModelStyle = ColorModels.CustomSkin
			paintElement1.ElementType = PaintElementType.Gradient
			paintElement1.Fill = Color.FromArgb(108, 162, 36)
			paintElement1.FillGradientStyle = GradientStyle.Elliptical
			paintElement1.FillStopColor = Color.FromArgb(148, 244, 17)
			paintElement1.Stroke = Color.Transparent
			paintElement6.ElementType = PaintElementType.Gradient
			paintElement6.Fill = Color.FromArgb(7, 108, 176)
			paintElement6.FillGradientStyle = GradientStyle.Elliptical
			paintElement6.FillStopColor = Color.FromArgb(53, 200, 255)
			paintElement6.Stroke = Color.Transparent
			paintElement8.ElementType = PaintElementType.Gradient
			paintElement8.Fill = Color.FromArgb(215, 0, 5)
			paintElement8.FillGradientStyle = GradientStyle.Elliptical
			paintElement8.FillStopColor = Color.FromArgb(254, 117, 16)
			paintElement8.Stroke = Color.Transparent
			paintElement3.ElementType = PaintElementType.Gradient
			paintElement3.Fill = Color.FromArgb(230, 190, 2)
			paintElement3.FillGradientStyle = GradientStyle.Elliptical
			paintElement3.FillStopColor = Color.FromArgb(255, 255, 81)
			paintElement3.Stroke = Color.Transparent
			paintElement2.ElementType = PaintElementType.Gradient
			paintElement2.Fill = Color.FromArgb(252, 122, 10)
			paintElement2.FillGradientStyle = GradientStyle.Elliptical
			paintElement2.FillStopColor = Color.FromArgb(255, 208, 66)
			paintElement2.Stroke = Color.Transparent
			Me.ultraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement1, paintElement6, paintElement8, paintElement3, paintElement2})
			Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = LineDrawStyle.Dash
			Me.ultraChart1.ForeColor = SystemColors.ControlText
			Me.ultraChart1.Name = "ultraChart1"
			radarChartAppearance1.LineThickness = 3
			radarChartAppearance1.SplineTension = 0.5F
			Me.ultraChart1.RadarChart = radarChartAppearance1
			Me.ultraChart1.TitleBottom.Visible = False
			Me.ultraChart1.TitleTop.Visible = False
			Me.ultraChart1.Tooltips.Font = New Font("Microsoft Sans Serif", 7.8F)
			Me.ultraChart1.Tooltips.HighlightFillColor = Color.DimGray
			Me.ultraChart1.Tooltips.HighlightOutlineColor = Color.DarkGray
			' 
			' Radar
			' 
			resources.ApplyResources(Me, "$this")
			Me.BackColor = Color.White
			Me.Controls.Add(Me.ultraChart1)
			Me.Controls.Add(Me.ultraExpandableGroupBox1)
			Me.Name = "Radar"
			DirectCast(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ultraExpandableGroupBox1.ResumeLayout(False)
			Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
			DirectCast(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ResumeLayout(False)
		End Sub

		#End Region

		Private ultraExpandableGroupBox1 As UltraExpandableGroupBox
		Private ultraExpandableGroupBoxPanel1 As UltraExpandableGroupBoxPanel
		Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
		Private ultraLabel1 As UltraLabel
	End Class
End Namespace
