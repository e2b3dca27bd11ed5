Namespace Gallery.LineSpline
    Partial Class Spline3D
        ''' <summary>
        ''' Required designer variable.
        ''' </summary>
        Private components As System.ComponentModel.Container = Nothing

        Private ultraExpandableGroupBox1 As Infragistics.Win.Misc.UltraExpandableGroupBox
        Private ultraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Private ultraChart1 As Infragistics.Win.UltraWinChart.UltraChart
        Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel

        ''' <summary>
        ''' Clean up any resources being used.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso (Not components Is Nothing) Then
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
			Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Spline3D))
			Dim paintElement23 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
			Dim paintElement24 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
			Dim paintElement25 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
			Dim paintElement26 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
			Dim paintElement27 As New Infragistics.UltraChart.Resources.Appearance.PaintElement()
			Dim splineChart3DAppearance2 As New Infragistics.UltraChart.Resources.Appearance.SplineChart3DAppearance()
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
			' ultraExpandableGroupBox1
			' 
			resources.ApplyResources(Me.ultraExpandableGroupBox1, "ultraExpandableGroupBox1")
			Me.ultraExpandableGroupBox1.ContentPadding.Bottom = 5
			Me.ultraExpandableGroupBox1.ContentPadding.Left = 5
			Me.ultraExpandableGroupBox1.ContentPadding.Right = 5
			Me.ultraExpandableGroupBox1.ContentPadding.Top = 5
			Me.ultraExpandableGroupBox1.Controls.Add(Me.ultraExpandableGroupBoxPanel1)
			Me.ultraExpandableGroupBox1.ExpandedSize = New System.Drawing.Size(648, 128)
			Me.ultraExpandableGroupBox1.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.Toggle
			Me.ultraExpandableGroupBox1.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopRight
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
			Me.ultraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.SplineChart3D
			resources.ApplyResources(Me.ultraChart1, "ultraChart1")
			Me.ultraChart1.Axis.BackColor = System.Drawing.Color.FromArgb((CInt((CByte(255)))), (CInt((CByte(248)))), (CInt((CByte(220)))))
			Me.ultraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7F)
			Me.ultraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
			Me.ultraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			Me.ultraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.X.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
			Me.ultraChart1.Axis.X.LineThickness = 1
			Me.ultraChart1.Axis.X.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.X.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.X.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.X.MinorGridLines.Visible = False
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
			Me.ultraChart1.Axis.X2.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.X2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.X2.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.X2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.X2.Visible = False
			Me.ultraChart1.Axis.Y.Extent = 40
			Me.ultraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7F)
			Me.ultraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
			Me.ultraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
			Me.ultraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Vertical
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Vertical
			Me.ultraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Y.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.NoAnchor
			Me.ultraChart1.Axis.Y.LineThickness = 1
			Me.ultraChart1.Axis.Y.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Y.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Y.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Y.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Y.TickmarkInterval = 40.0R
			Me.ultraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
			Me.ultraChart1.Axis.Y.Visible = True
			Me.ultraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
			Me.ultraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Vertical
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Vertical
			Me.ultraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Y2.Labels.Visible = False
			Me.ultraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Y2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Y2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Y2.Visible = False
			Me.ultraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
			Me.ultraChart1.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
			Me.ultraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Vertical
			Me.ultraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
			Me.ultraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Vertical
			Me.ultraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Z.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Z.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Z.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Z.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Z.Visible = True
			Me.ultraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Z2.Labels.ItemFormatString = ""
			Me.ultraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Vertical
			Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
			Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Vertical
			Me.ultraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
			Me.ultraChart1.Axis.Z2.Labels.Visible = False
			Me.ultraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
			Me.ultraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Z2.MajorGridLines.Visible = True
			Me.ultraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CByte(255)
			Me.ultraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
			Me.ultraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
			Me.ultraChart1.Axis.Z2.MinorGridLines.Visible = False
			Me.ultraChart1.Axis.Z2.Visible = False
			Me.ultraChart1.Border.CornerRadius = 5
			Me.ultraChart1.ColorModel.AlphaLevel = CByte(255)
			Me.ultraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
			paintElement23.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			paintElement23.Fill = System.Drawing.Color.FromArgb((CInt((CByte(108)))), (CInt((CByte(162)))), (CInt((CByte(36)))))
			paintElement23.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
			paintElement23.FillStopColor = System.Drawing.Color.FromArgb((CInt((CByte(148)))), (CInt((CByte(244)))), (CInt((CByte(17)))))
			paintElement23.Stroke = System.Drawing.Color.Transparent
			paintElement24.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			paintElement24.Fill = System.Drawing.Color.FromArgb((CInt((CByte(7)))), (CInt((CByte(108)))), (CInt((CByte(176)))))
			paintElement24.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
			paintElement24.FillStopColor = System.Drawing.Color.FromArgb((CInt((CByte(53)))), (CInt((CByte(200)))), (CInt((CByte(255)))))
			paintElement24.Stroke = System.Drawing.Color.Transparent
			paintElement25.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			paintElement25.Fill = System.Drawing.Color.FromArgb((CInt((CByte(215)))), (CInt((CByte(0)))), (CInt((CByte(5)))))
			paintElement25.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
			paintElement25.FillStopColor = System.Drawing.Color.FromArgb((CInt((CByte(254)))), (CInt((CByte(117)))), (CInt((CByte(16)))))
			paintElement25.Stroke = System.Drawing.Color.Transparent
			paintElement26.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			paintElement26.Fill = System.Drawing.Color.FromArgb((CInt((CByte(230)))), (CInt((CByte(190)))), (CInt((CByte(2)))))
			paintElement26.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
			paintElement26.FillStopColor = System.Drawing.Color.FromArgb((CInt((CByte(255)))), (CInt((CByte(255)))), (CInt((CByte(81)))))
			paintElement26.Stroke = System.Drawing.Color.Transparent
			paintElement27.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
			paintElement27.Fill = System.Drawing.Color.FromArgb((CInt((CByte(252)))), (CInt((CByte(122)))), (CInt((CByte(10)))))
			paintElement27.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
			paintElement27.FillStopColor = System.Drawing.Color.FromArgb((CInt((CByte(255)))), (CInt((CByte(208)))), (CInt((CByte(66)))))
			paintElement27.Stroke = System.Drawing.Color.Transparent
			Me.ultraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement23, paintElement24, paintElement25, paintElement26, paintElement27})
			Me.ultraChart1.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
			Me.ultraChart1.ForeColor = System.Drawing.SystemColors.ControlText
			Me.ultraChart1.Name = "ultraChart1"
			Me.ultraChart1.SplineChart3D = splineChart3DAppearance2
			Me.ultraChart1.TitleBottom.Visible = False
			Me.ultraChart1.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8F)
			Me.ultraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
			Me.ultraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
			' 
			' Spline3D
			' 
			resources.ApplyResources(Me, "$this")
			Me.BackColor = System.Drawing.Color.White
			Me.Controls.Add(Me.ultraChart1)
			Me.Controls.Add(Me.ultraExpandableGroupBox1)
			Me.Name = "Spline3D"
			CType(Me.ultraExpandableGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ultraExpandableGroupBox1.ResumeLayout(False)
			Me.ultraExpandableGroupBoxPanel1.ResumeLayout(False)
			CType(Me.ultraChart1, System.ComponentModel.ISupportInitialize).EndInit()
			Me.ResumeLayout(False)

		End Sub
		#End Region
    End Class
End Namespace
