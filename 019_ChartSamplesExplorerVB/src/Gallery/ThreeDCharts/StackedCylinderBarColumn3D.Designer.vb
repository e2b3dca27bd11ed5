Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.UltraChart.Shared.Styles


Namespace Gallery.ThreeDCharts
	Partial Public Class StackedCylinderBarColumn3D
		Inherits System.Windows.Forms.Form
		Private components As System.ComponentModel.Container = Nothing
		Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
		Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
		Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
		Private ultraChart2 As Infragistics.Win.UltraWinChart.UltraChart
		Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel

		''' <summary>
		''' Clean up any resources being used.
		''' </summary>
		Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				If Not (components Is Nothing) Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

#Region "Generated Code for Component"
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StackedCylinderBarColumn3D))
		Dim view3D1 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance()
		Dim paintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Me.ultraExpandableGroupBox1 = New Infragistics.Win.Misc.UltraExpandableGroupBox()
		Me.ultraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
		Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
		Me.ultraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
		Me.ultraChart2 = New Infragistics.Win.UltraWinChart.UltraChart()
		CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ultraExpandableGroupBox1.SuspendLayout()
		Me.ultraExpandableGroupBoxPanel1.SuspendLayout()
		CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ultraChart2, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.ultraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
		Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
		Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
		Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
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
		Me.ultraChart1.ChartType = ChartType.StackedCylinderBarChart3D
		Me.ultraChart1.Axis.BackColor = Color.FromArgb((CInt((CByte(255)))), (CInt((CByte(248)))), (CInt((CByte(220)))))
		Me.ultraChart1.Axis.X.Labels.Flip = True
		Me.ultraChart1.Axis.X.Labels.Font = New Font("Verdana", 7F)
		Me.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<DATA_VALUE:0.##>"
		Me.ultraChart1.Axis.X.Labels.Orientation = TextOrientation.Custom
		Me.ultraChart1.Axis.X.Labels.OrientationAngle = 180
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = TextOrientation.Horizontal
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.X.MajorGridLines.Color = Color.Gainsboro
		Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.X.MinorGridLines.Color = Color.LightGray
		Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart1.Axis.X.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.X.RangeMax = 600
		Me.ultraChart1.Axis.X.RangeType = AxisRangeType.Custom
		Me.ultraChart1.Axis.X.TickmarkPercentage = 25
		Me.ultraChart1.Axis.X.Visible = True
		Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
		Me.ultraChart1.Axis.X2.Labels.Orientation = TextOrientation.Horizontal
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.Orientation = TextOrientation.Horizontal
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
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
		Me.ultraChart1.Axis.Y.Labels.Font = New Font("Verdana", 7F, FontStyle.Bold)
		Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Y.Labels.ItemFormatString = "<ITEM_LABEL>"
		Me.ultraChart1.Axis.Y.Labels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Y.MajorGridLines.Color = Color.Gainsboro
		Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Y.MinorGridLines.Color = Color.LightGray
		Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart1.Axis.Y.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.Y.Visible = True
		Me.ultraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		Me.ultraChart1.Axis.Y2.Labels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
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
		Me.ultraChart1.Axis.Z.Labels.Font = New Font("Verdana", 7F)
		Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Z.Labels.ItemFormatString = ""
		Me.ultraChart1.Axis.Z.Labels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Z.MajorGridLines.Color = Color.Gainsboro
		Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart1.Axis.Z.MinorGridLines.Color = Color.LightGray
		Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart1.Axis.Z.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.Z.Visible = True
		Me.ultraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z2.Labels.ItemFormatString = ""
		Me.ultraChart1.Axis.Z2.Labels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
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
		resources.ApplyResources(Me.ultraChart1, "ultraChart1")
		Me.ultraChart1.Border.CornerRadius = 5
		Me.ultraChart1.ColorModel.AlphaLevel = CByte(255)
		Me.ultraChart1.ColorModel.ModelStyle = ColorModels.CustomLinear
		Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = LineDrawStyle.DashDot
		Me.ultraChart1.Data.SwapRowsAndColumns = True
		Me.ultraChart1.ForeColor = SystemColors.ControlText
		Me.ultraChart1.Name = "ultraChart1"
		Me.ultraChart1.TitleBottom.Visible = False
		Me.ultraChart1.TitleTop.Visible = False
		Me.ultraChart1.Tooltips.Font = New Font("Microsoft Sans Serif", 7.8F)
		Me.ultraChart1.Tooltips.HighlightFillColor = Color.DimGray
		Me.ultraChart1.Tooltips.HighlightOutlineColor = Color.DarkGray
		view3D1.Perspective = 44F
		view3D1.XRotation = 143F
		view3D1.YRotation = 33F
		Me.ultraChart1.Transform3D = view3D1
		' 
		' ultraChart2
		' 
		Me.ultraChart2.ChartType = ChartType.CylinderBarChart3D
		Me.ultraChart2.Axis.BackColor = Color.FromArgb((CInt((CByte(255)))), (CInt((CByte(248)))), (CInt((CByte(220)))))
		Me.ultraChart2.Axis.X.Labels.Font = New Font("Verdana", 7F)
		Me.ultraChart2.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.X.Labels.ItemFormatString = ""
		Me.ultraChart2.Axis.X.Labels.Orientation = TextOrientation.Horizontal
		Me.ultraChart2.Axis.X.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart2.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.X.Labels.SeriesLabels.Orientation = TextOrientation.Horizontal
		Me.ultraChart2.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.X.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.X.MajorGridLines.Color = Color.Gainsboro
		Me.ultraChart2.Axis.X.MajorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.X.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.X.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.X.MinorGridLines.Color = Color.LightGray
		Me.ultraChart2.Axis.X.MinorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.X.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.X.Visible = True
		Me.ultraChart2.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
		Me.ultraChart2.Axis.X2.Labels.Orientation = TextOrientation.Horizontal
		Me.ultraChart2.Axis.X2.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart2.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.X2.Labels.SeriesLabels.Orientation = TextOrientation.Horizontal
		Me.ultraChart2.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.X2.Labels.Visible = False
		Me.ultraChart2.Axis.X2.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.X2.MajorGridLines.Color = Color.Gainsboro
		Me.ultraChart2.Axis.X2.MajorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.X2.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.X2.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.X2.MinorGridLines.Color = Color.LightGray
		Me.ultraChart2.Axis.X2.MinorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.X2.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.X2.Visible = False
		Me.ultraChart2.Axis.Y.Labels.Font = New Font("Verdana", 7F, FontStyle.Bold)
		Me.ultraChart2.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:0.##>"
		Me.ultraChart2.Axis.Y.Labels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Y.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.Y.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Y.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.Y.MajorGridLines.Color = Color.Gainsboro
		Me.ultraChart2.Axis.Y.MajorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.Y.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.Y.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.Y.MinorGridLines.Color = Color.LightGray
		Me.ultraChart2.Axis.Y.MinorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.Y.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.Y.RangeMax = 600
		Me.ultraChart2.Axis.Y.RangeType = AxisRangeType.Custom
		Me.ultraChart2.Axis.Y.TickmarkPercentage = 25
		Me.ultraChart2.Axis.Y.Visible = True
		Me.ultraChart2.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		Me.ultraChart2.Axis.Y2.Labels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Y2.Labels.Visible = False
		Me.ultraChart2.Axis.Y2.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.Y2.MajorGridLines.Color = Color.Gainsboro
		Me.ultraChart2.Axis.Y2.MajorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.Y2.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.Y2.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.Y2.MinorGridLines.Color = Color.LightGray
		Me.ultraChart2.Axis.Y2.MinorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.Y2.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.Y2.Visible = False
		Me.ultraChart2.Axis.Z.Labels.Font = New Font("Verdana", 7F)
		Me.ultraChart2.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
		Me.ultraChart2.Axis.Z.Labels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.Z.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Z.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.Z.MajorGridLines.Color = Color.Gainsboro
		Me.ultraChart2.Axis.Z.MajorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.Z.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.Z.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.Z.MinorGridLines.Color = Color.LightGray
		Me.ultraChart2.Axis.Z.MinorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.Z.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.Z.Visible = True
		Me.ultraChart2.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.Z2.Labels.ItemFormatString = ""
		Me.ultraChart2.Axis.Z2.Labels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Z2.Labels.Visible = False
		Me.ultraChart2.Axis.Z2.MajorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.Z2.MajorGridLines.Color = Color.Gainsboro
		Me.ultraChart2.Axis.Z2.MajorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.Z2.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.Z2.MinorGridLines.AlphaLevel = CByte(255)
		Me.ultraChart2.Axis.Z2.MinorGridLines.Color = Color.LightGray
		Me.ultraChart2.Axis.Z2.MinorGridLines.DrawStyle = LineDrawStyle.Dot
		Me.ultraChart2.Axis.Z2.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.Z2.Visible = False
		resources.ApplyResources(Me.ultraChart2, "ultraChart2")
		Me.ultraChart2.Border.CornerRadius = 5
		Me.ultraChart2.ColorModel.AlphaLevel = CByte(255)
		Me.ultraChart2.ColorModel.ModelStyle = ColorModels.CustomLinear
		paintElement1.Fill = Color.FromArgb((CInt((CByte(154)))), (CInt((CByte(0)))), (CInt((CByte(0)))))
		paintElement2.Fill = Color.FromArgb((CInt((CByte(0)))), (CInt((CByte(153)))), (CInt((CByte(255)))))
		paintElement3.Fill = Color.FromArgb((CInt((CByte(0)))), (CInt((CByte(102)))), (CInt((CByte(0)))))
		Me.ultraChart2.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement1, paintElement2, paintElement3, paintElement4, paintElement5})
		Me.ultraChart2.Data.EmptyStyle.LineStyle.DrawStyle = LineDrawStyle.DashDot
		Me.ultraChart2.Data.SwapRowsAndColumns = True
		Me.ultraChart2.ForeColor = SystemColors.ControlText
		Me.ultraChart2.Name = "ultraChart2"
		Me.ultraChart2.Tooltips.Font = New Font("Microsoft Sans Serif", 7.8F)
		Me.ultraChart2.Tooltips.HighlightFillColor = Color.DimGray
		Me.ultraChart2.Tooltips.HighlightOutlineColor = Color.DarkGray
		' 
		' StackedCylinderBarColumn3D
		' 
		resources.ApplyResources(Me, "$this")
		Me.BackColor = Color.White
		Me.Controls.Add(Me.ultraExpandableGroupBox1)
		Me.Controls.Add(Me.ultraChart2)
		Me.Controls.Add(Me.ultraChart1)
		Me.Name = "StackedCylinderBarColumn3D"
		CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraExpandableGroupBox1.ResumeLayout(False)
		Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
		CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraChart2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub 
#End Region
	End Class
End Namespace
