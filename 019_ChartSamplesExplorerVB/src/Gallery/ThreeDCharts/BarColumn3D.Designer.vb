Namespace Gallery.ThreeDCharts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BarColumn3D
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container = Nothing

    Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
    Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraChart2 As Infragistics.Win.UltraWinChart.UltraChart
    Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarColumn3D))
		Dim paintElement31 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement32 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement33 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement34 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement35 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement36 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement37 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement38 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim view3DAppearance41 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance()
		Dim paintElement39 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement40 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement41 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement42 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement43 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement44 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement45 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim paintElement46 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
		Dim view3DAppearance42 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance()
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
		Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(648, 128)
		Me.ultraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
		Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
		Me.ultraExpandableGroupBox1.Name = "ultraExpandableGroupBox1"
		Me.ultraExpandableGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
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
		Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.Column3DChart
		Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(255)))), (CInt((CByte(245)))), (CInt((CByte(238)))))
		paintElement31.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
		paintElement31.Fill = System.Drawing.Color.SeaShell
		Me.ultraChart1.Axis.PE = paintElement31
		Me.ultraChart1.Axis.X.Labels.Flip = True
		Me.ultraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7F)
		Me.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<DATA_VALUE:0.##>"
		Me.ultraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Custom
		Me.ultraChart1.Axis.X.Labels.OrientationAngle = 180
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.X.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.X.RangeMax = 200
		Me.ultraChart1.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
		paintElement32.Fill = System.Drawing.Color.PaleTurquoise
		Me.ultraChart1.Axis.X.StripLines.PE = paintElement32
		Me.ultraChart1.Axis.X.TickmarkPercentage = 20
		Me.ultraChart1.Axis.X.Visible = True
		Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
		Me.ultraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.X2.Labels.Visible = False
		Me.ultraChart1.Axis.X2.MajorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.X2.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.X2.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.X2.Visible = False
		Me.ultraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7F, System.Drawing.FontStyle.Bold)
		Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Y.Labels.ItemFormatString = "<ITEM_LABEL>"
		Me.ultraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.Y.MinorGridLines.Visible = False
		paintElement33.Fill = System.Drawing.Color.PaleTurquoise
		Me.ultraChart1.Axis.Y.StripLines.PE = paintElement33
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
		Me.ultraChart1.Axis.Y2.MajorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.Y2.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.Y2.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.Y2.Visible = False
		Me.ultraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7F)
		Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z.Labels.ItemFormatString = "<DATA_VALUE:0.##>"
		Me.ultraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.Z.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.Z.Visible = True
		Me.ultraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z2.Labels.ItemFormatString = ""
		Me.ultraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart1.Axis.Z2.Labels.Visible = False
		Me.ultraChart1.Axis.Z2.MajorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.Z2.MajorGridLines.Visible = True
		Me.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = 255
		Me.ultraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart1.Axis.Z2.MinorGridLines.Visible = False
		Me.ultraChart1.Axis.Z2.Visible = False
		resources.ApplyResources(Me.ultraChart1, "ultraChart1")
		Me.ultraChart1.Border.CornerRadius = 5
		Me.ultraChart1.ColorModel.AlphaLevel = 255
		Me.ultraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
		paintElement34.Fill = System.Drawing.Color.FromArgb((CInt((CByte(108)))), (CInt((CByte(162)))), (CInt((CByte(36)))))
		paintElement35.Fill = System.Drawing.Color.FromArgb((CInt((CByte(7)))), (CInt((CByte(108)))), (CInt((CByte(176)))))
		paintElement36.Fill = System.Drawing.Color.FromArgb((CInt((CByte(215)))), (CInt((CByte(0)))), (CInt((CByte(5)))))
		paintElement37.Fill = System.Drawing.Color.FromArgb((CInt((CByte(243)))), (CInt((CByte(204)))), (CInt((CByte(3)))))
		paintElement38.Fill = System.Drawing.Color.FromArgb((CInt((CByte(252)))), (CInt((CByte(122)))), (CInt((CByte(10)))))
		Me.ultraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement34, paintElement35, paintElement36, paintElement37, paintElement38})
		Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart1.Data.SwapRowsAndColumns = True
		Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ultraChart1.Name = "ultraChart1"
		Me.ultraChart1.TitleBottom.Visible = False
		Me.ultraChart1.TitleTop.Visible = False
		Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8F)
		Me.ultraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
		Me.ultraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
		view3DAppearance41.Scale = 50F
		view3DAppearance41.XRotation = 150F
		view3DAppearance41.YRotation = 33F
		Me.ultraChart1.Transform3D = view3DAppearance41
		' 
		' ultraChart2
		' 
		Me.ultraChart2.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.Bar3DChart
		Me.ultraChart2.Axis.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(255)))), (CInt((CByte(245)))), (CInt((CByte(238)))))
		paintElement39.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
		paintElement39.Fill = System.Drawing.Color.SeaShell
		Me.ultraChart2.Axis.PE = paintElement39
		Me.ultraChart2.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7F)
		Me.ultraChart2.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
		Me.ultraChart2.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart2.Axis.X.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart2.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart2.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.X.MajorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart2.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.X.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.X.MinorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart2.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.X.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.X.Visible = True
		Me.ultraChart2.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
		Me.ultraChart2.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart2.Axis.X2.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart2.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart2.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.X2.Labels.Visible = False
		Me.ultraChart2.Axis.X2.MajorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart2.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.X2.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.X2.MinorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart2.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.X2.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.X2.Visible = False
		Me.ultraChart2.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7F, System.Drawing.FontStyle.Bold)
		Me.ultraChart2.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		Me.ultraChart2.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Y.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Y.MajorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart2.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.Y.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.Y.MinorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart2.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.Y.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.Y.RangeMax = 200
		Me.ultraChart2.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
		paintElement40.Fill = System.Drawing.Color.PaleTurquoise
		Me.ultraChart2.Axis.Y.StripLines.PE = paintElement40
		Me.ultraChart2.Axis.Y.TickmarkPercentage = 20
		Me.ultraChart2.Axis.Y.Visible = True
		Me.ultraChart2.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
		Me.ultraChart2.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.FormatString = ""
		Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Y2.Labels.Visible = False
		Me.ultraChart2.Axis.Y2.MajorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart2.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.Y2.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.Y2.MinorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart2.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.Y2.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.Y2.Visible = False
		Me.ultraChart2.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7F)
		Me.ultraChart2.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.Z.Labels.ItemFormatString = "<DATA_VALUE:0.##>"
		Me.ultraChart2.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
		Me.ultraChart2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
		Me.ultraChart2.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Z.MajorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart2.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.Z.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.Z.MinorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart2.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.Z.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.Z.Visible = True
		Me.ultraChart2.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.Z2.Labels.ItemFormatString = ""
		Me.ultraChart2.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
		Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
		Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
		Me.ultraChart2.Axis.Z2.Labels.Visible = False
		Me.ultraChart2.Axis.Z2.MajorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
		Me.ultraChart2.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.Z2.MajorGridLines.Visible = True
		Me.ultraChart2.Axis.Z2.MinorGridLines.AlphaLevel = 255
		Me.ultraChart2.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
		Me.ultraChart2.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
		Me.ultraChart2.Axis.Z2.MinorGridLines.Visible = False
		Me.ultraChart2.Axis.Z2.Visible = False
		resources.ApplyResources(Me.ultraChart2, "ultraChart2")
		Me.ultraChart2.Border.CornerRadius = 5
		Me.ultraChart2.ColorModel.AlphaLevel = 255
		Me.ultraChart2.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
		paintElement41.Fill = System.Drawing.Color.FromArgb((CInt((CByte(108)))), (CInt((CByte(162)))), (CInt((CByte(36)))))
		paintElement42.Fill = System.Drawing.Color.FromArgb((CInt((CByte(7)))), (CInt((CByte(108)))), (CInt((CByte(176)))))
		paintElement43.Fill = System.Drawing.Color.FromArgb((CInt((CByte(215)))), (CInt((CByte(0)))), (CInt((CByte(5)))))
		paintElement44.Fill = System.Drawing.Color.FromArgb((CInt((CByte(243)))), (CInt((CByte(204)))), (CInt((CByte(3)))))
		paintElement45.Fill = System.Drawing.Color.FromArgb((CInt((CByte(252)))), (CInt((CByte(122)))), (CInt((CByte(10)))))
		Me.ultraChart2.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement41, paintElement42, paintElement43, paintElement44, paintElement45})
		Me.ultraChart2.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
		Me.ultraChart2.Data.SwapRowsAndColumns = True
		Me.ultraChart2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ultraChart2.Name = "ultraChart2"
		Me.ultraChart2.TitleBottom.Visible = False
		Me.ultraChart2.TitleTop.Visible = False
		Me.ultraChart2.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8F)
		Me.ultraChart2.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
		Me.ultraChart2.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
		view3DAppearance42.Perspective = 51F
		view3DAppearance42.Scale = 60F
		view3DAppearance42.XRotation = 139F
		view3DAppearance42.YRotation = 62F
		Me.ultraChart2.Transform3D = view3DAppearance42
		' 
		' $this
		' 
		resources.ApplyResources(Me, "$this")
		Me.BackColor = System.Drawing.Color.White
		Me.Controls.Add(Me.ultraExpandableGroupBox1)
		Me.Controls.Add(Me.ultraChart2)
		Me.Controls.Add(Me.ultraChart1)
		Me.Name = "BarColumn3D"
		CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ultraExpandableGroupBox1.ResumeLayout(False)
		Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
		CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ultraChart2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
End Namespace
