Imports Infragistics.UltraChart.Shared.Styles

Namespace Gallery.ThreeDCharts
    Partial Public Class StackedBarColumn3D
        Inherits System.Windows.Forms.Form
        Private components As System.ComponentModel.Container = Nothing
        Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
        Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
        Private ultraChart2 As Infragistics.Win.UltraWinChart.UltraChart

        Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

#Region "Windows Form Designer generated code"

        Private Sub InitializeComponent()
            Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(StackedBarColumn3D))
            Dim paintElement1 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement2 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement3 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement4 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement5 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement6 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim view3DAppearance1 As New Infragistics.UltraChart.Resources.Appearance.View3DAppearance
            Dim paintElement7 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement8 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement9 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement10 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement11 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim paintElement12 As New Infragistics.UltraChart.Resources.Appearance.PaintElement
            Dim view3DAppearance2 As New Infragistics.UltraChart.Resources.Appearance.View3DAppearance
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
            Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomOnBorder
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
            Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.StackBarChart3D
            Me.ultraChart1.Axis.BackColor = Color.FromArgb((CByte(255)), (CByte(248)), (CByte(220)))
            Me.ultraChart1.Axis.X.Labels.Flip = True
            Me.ultraChart1.Axis.X.Labels.Font = New Font("Verdana", 7.0F)
            Me.ultraChart1.Axis.X.Labels.HorizontalAlign = StringAlignment.Near
            Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<DATA_VALUE:0.##>"
            Me.ultraChart1.Axis.X.Labels.Orientation = TextOrientation.Custom
            Me.ultraChart1.Axis.X.Labels.OrientationAngle = 180
            Me.ultraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
            Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Near
            Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = TextOrientation.Horizontal
            Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart1.Axis.X.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.X.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
            Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.X.MinorGridLines.Color = Color.LightGray
            Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.X.MinorGridLines.Visible = False
            Me.ultraChart1.Axis.X.RangeMax = 600
            Me.ultraChart1.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
            Me.ultraChart1.Axis.X.TickmarkPercentage = 25.0R
            Me.ultraChart1.Axis.X.Visible = True
            Me.ultraChart1.Axis.X2.Labels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
            Me.ultraChart1.Axis.X2.Labels.Orientation = TextOrientation.Horizontal
            Me.ultraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
            Me.ultraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart1.Axis.X2.Labels.SeriesLabels.Orientation = TextOrientation.Horizontal
            Me.ultraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart1.Axis.X2.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart1.Axis.X2.Labels.Visible = False
            Me.ultraChart1.Axis.X2.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.X2.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.X2.MajorGridLines.Visible = True
            Me.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.X2.MinorGridLines.Color = Color.LightGray
            Me.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.X2.MinorGridLines.Visible = False
            Me.ultraChart1.Axis.X2.Visible = False
            Me.ultraChart1.Axis.Y.Labels.Font = New Font("Verdana", 7.0F, FontStyle.Bold)
            Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart1.Axis.Y.Labels.ItemFormatString = ""
            Me.ultraChart1.Axis.Y.Labels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
            Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart1.Axis.Y.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.Y.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
            Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.Y.MinorGridLines.Color = Color.LightGray
            Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.Y.MinorGridLines.Visible = False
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
            Me.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.Y2.MajorGridLines.Visible = True
            Me.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.Y2.MinorGridLines.Color = Color.LightGray
            Me.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.Y2.MinorGridLines.Visible = False
            Me.ultraChart1.Axis.Y2.Visible = False
            Me.ultraChart1.Axis.Z.Labels.Font = New Font("Verdana", 7.0F)
            Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart1.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
            Me.ultraChart1.Axis.Z.Labels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart1.Axis.Z.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.Z.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
            Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.Z.MinorGridLines.Color = Color.LightGray
            Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.Z.MinorGridLines.Visible = False
            Me.ultraChart1.Axis.Z.Visible = True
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
            Me.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.Z2.MajorGridLines.Visible = True
            Me.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart1.Axis.Z2.MinorGridLines.Color = Color.LightGray
            Me.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart1.Axis.Z2.MinorGridLines.Visible = False
            Me.ultraChart1.Axis.Z2.Visible = False
            resources.ApplyResources(Me.ultraChart1, "ultraChart1")
            Me.ultraChart1.Border.CornerRadius = 5
            Me.ultraChart1.ColorModel.AlphaLevel = CByte(255)
            Me.ultraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
            Me.ultraChart1.ColorModel.Skin.ApplyRowWise = False
            paintElement1.Fill = Color.FromArgb((CByte(103)), (CByte(102)), (CByte(204)))
            paintElement2.Fill = Color.FromArgb((CByte(62)), (CByte(153)), (CByte(223)))
            paintElement3.Fill = Color.FromArgb((CByte(154)), (CByte(0)), (CByte(0)))
            paintElement4.Fill = Color.FromArgb((CByte(0)), (CByte(102)), (CByte(0)))
            paintElement5.Fill = Color.FromArgb((CByte(255)), (CByte(204)), (CByte(0)))
            paintElement6.Fill = Color.FromArgb((CByte(0)), (CByte(153)), (CByte(255)))
            Me.ultraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement1, paintElement2, paintElement3, paintElement4, paintElement5, paintElement6})
            Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
            Me.ultraChart1.Data.SwapRowsAndColumns = True
            Me.ultraChart1.ForeColor = SystemColors.ControlText
            Me.ultraChart1.Name = "ultraChart1"
            Me.ultraChart1.TitleBottom.Visible = False
            Me.ultraChart1.TitleTop.Visible = False
            Me.ultraChart1.Tooltips.Font = New Font("Microsoft Sans Serif", 7.8F)
            Me.ultraChart1.Tooltips.HighlightFillColor = Color.DimGray
            Me.ultraChart1.Tooltips.HighlightOutlineColor = Color.DarkGray
            view3DAppearance1.Perspective = 44.0F
            view3DAppearance1.Scale = 72.0F
            view3DAppearance1.XRotation = 145.0F
            view3DAppearance1.YRotation = 43.0F
            Me.ultraChart1.Transform3D = view3DAppearance1
            ' 
            ' ultraChart2
            ' 
            Me.ultraChart2.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.StackColumnChart3D
            Me.ultraChart2.Axis.BackColor = Color.FromArgb((CByte(255)), (CByte(248)), (CByte(220)))
            Me.ultraChart2.Axis.X.Labels.Font = New Font("Verdana", 7.0F)
            Me.ultraChart2.Axis.X.Labels.HorizontalAlign = StringAlignment.Near
            Me.ultraChart2.Axis.X.Labels.ItemFormatString = ""
            Me.ultraChart2.Axis.X.Labels.Orientation = TextOrientation.Horizontal
            Me.ultraChart2.Axis.X.Labels.SeriesLabels.FormatString = ""
            Me.ultraChart2.Axis.X.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Near
            Me.ultraChart2.Axis.X.Labels.SeriesLabels.Orientation = TextOrientation.Horizontal
            Me.ultraChart2.Axis.X.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.X.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.X.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.X.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart2.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.X.MajorGridLines.Visible = True
            Me.ultraChart2.Axis.X.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.X.MinorGridLines.Color = Color.LightGray
            Me.ultraChart2.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.X.MinorGridLines.Visible = False
            Me.ultraChart2.Axis.X.Visible = True
            Me.ultraChart2.Axis.X2.Labels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart2.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
            Me.ultraChart2.Axis.X2.Labels.Orientation = TextOrientation.Horizontal
            Me.ultraChart2.Axis.X2.Labels.SeriesLabels.FormatString = ""
            Me.ultraChart2.Axis.X2.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart2.Axis.X2.Labels.SeriesLabels.Orientation = TextOrientation.Horizontal
            Me.ultraChart2.Axis.X2.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.X2.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.X2.Labels.Visible = False
            Me.ultraChart2.Axis.X2.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.X2.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart2.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.X2.MajorGridLines.Visible = True
            Me.ultraChart2.Axis.X2.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.X2.MinorGridLines.Color = Color.LightGray
            Me.ultraChart2.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.X2.MinorGridLines.Visible = False
            Me.ultraChart2.Axis.X2.Visible = False
            Me.ultraChart2.Axis.Y.Labels.Font = New Font("Verdana", 7.0F, FontStyle.Bold)
            Me.ultraChart2.Axis.Y.Labels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:0.##>"
            Me.ultraChart2.Axis.Y.Labels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart2.Axis.Y.Labels.SeriesLabels.FormatString = ""
            Me.ultraChart2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart2.Axis.Y.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart2.Axis.Y.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.Y.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.Y.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.Y.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart2.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.Y.MajorGridLines.Visible = True
            Me.ultraChart2.Axis.Y.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.Y.MinorGridLines.Color = Color.LightGray
            Me.ultraChart2.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.Y.MinorGridLines.Visible = False
            Me.ultraChart2.Axis.Y.RangeMax = 600
            Me.ultraChart2.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
            Me.ultraChart2.Axis.Y.TickmarkPercentage = 26.0R
            Me.ultraChart2.Axis.Y.Visible = True
            Me.ultraChart2.Axis.Y2.Labels.HorizontalAlign = StringAlignment.Near
            Me.ultraChart2.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
            Me.ultraChart2.Axis.Y2.Labels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.FormatString = ""
            Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Near
            Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.Y2.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.Y2.Labels.Visible = False
            Me.ultraChart2.Axis.Y2.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.Y2.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart2.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.Y2.MajorGridLines.Visible = True
            Me.ultraChart2.Axis.Y2.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.Y2.MinorGridLines.Color = Color.LightGray
            Me.ultraChart2.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.Y2.MinorGridLines.Visible = False
            Me.ultraChart2.Axis.Y2.Visible = False
            Me.ultraChart2.Axis.Z.Labels.Font = New Font("Verdana", 7.0F)
            Me.ultraChart2.Axis.Z.Labels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart2.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
            Me.ultraChart2.Axis.Z.Labels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Far
            Me.ultraChart2.Axis.Z.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart2.Axis.Z.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.Z.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.Z.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.Z.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart2.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.Z.MajorGridLines.Visible = True
            Me.ultraChart2.Axis.Z.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.Z.MinorGridLines.Color = Color.LightGray
            Me.ultraChart2.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.Z.MinorGridLines.Visible = False
            Me.ultraChart2.Axis.Z.Visible = True
            Me.ultraChart2.Axis.Z2.Labels.HorizontalAlign = StringAlignment.Near
            Me.ultraChart2.Axis.Z2.Labels.ItemFormatString = ""
            Me.ultraChart2.Axis.Z2.Labels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = StringAlignment.Near
            Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.Orientation = TextOrientation.VerticalLeftFacing
            Me.ultraChart2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.Z2.Labels.VerticalAlign = StringAlignment.Center
            Me.ultraChart2.Axis.Z2.Labels.Visible = False
            Me.ultraChart2.Axis.Z2.MajorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.Z2.MajorGridLines.Color = Color.Gainsboro
            Me.ultraChart2.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.Z2.MajorGridLines.Visible = True
            Me.ultraChart2.Axis.Z2.MinorGridLines.AlphaLevel = CByte(255)
            Me.ultraChart2.Axis.Z2.MinorGridLines.Color = Color.LightGray
            Me.ultraChart2.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.ultraChart2.Axis.Z2.MinorGridLines.Visible = False
            Me.ultraChart2.Axis.Z2.Visible = False
            resources.ApplyResources(Me.ultraChart2, "ultraChart2")
            Me.ultraChart2.Border.CornerRadius = 5
            Me.ultraChart2.ColorModel.AlphaLevel = CByte(255)
            Me.ultraChart2.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
            Me.ultraChart2.ColorModel.Skin.ApplyRowWise = False
            paintElement7.Fill = Color.FromArgb((CByte(154)), (CByte(0)), (CByte(0)))
            paintElement8.Fill = Color.FromArgb((CByte(0)), (CByte(153)), (CByte(255)))
            paintElement9.Fill = Color.FromArgb((CByte(0)), (CByte(102)), (CByte(0)))
            paintElement10.Fill = Color.FromArgb((CByte(103)), (CByte(102)), (CByte(204)))
            paintElement11.Fill = Color.FromArgb((CByte(62)), (CByte(153)), (CByte(223)))
            paintElement12.Fill = Color.FromArgb((CByte(255)), (CByte(204)), (CByte(0)))
            Me.ultraChart2.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement7, paintElement8, paintElement9, paintElement10, paintElement11, paintElement12})
            Me.ultraChart2.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
            Me.ultraChart2.Data.SwapRowsAndColumns = True
            Me.ultraChart2.ForeColor = SystemColors.ControlText
            Me.ultraChart2.Name = "ultraChart2"
            Me.ultraChart2.Tooltips.Font = New Font("Microsoft Sans Serif", 7.8F)
            Me.ultraChart2.Tooltips.HighlightFillColor = Color.DimGray
            Me.ultraChart2.Tooltips.HighlightOutlineColor = Color.DarkGray
            view3DAppearance2.Scale = 66.0F
            view3DAppearance2.XRotation = 160.0F
            view3DAppearance2.YRotation = 27.0F
            Me.ultraChart2.Transform3D = view3DAppearance2
            ' 
            ' StackedBarColumn3D
            ' 
            resources.ApplyResources(Me, "$this")
            Me.BackColor = Color.White
            Me.Controls.Add(Me.ultraExpandableGroupBox1)
            Me.Controls.Add(Me.ultraChart2)
            Me.Controls.Add(Me.ultraChart1)
            Me.Name = "StackedBarColumn3D"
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
