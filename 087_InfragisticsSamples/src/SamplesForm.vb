' Builds an UltraDataChart with a column series, a line series and a category highlight layer, and
' lets the side controls restyle that layer while the form runs. The Load handler applies a theme,
' sets control ranges and defaults, creates two random category data sources and then creates the
' chart, so the layer's first settings come from the controls. Each control handler finds the
' first CategoryHighlightLayer among the chart's series and updates one property on it. The column
' series is kept in a field so the checkbox can take it out of the chart and put the same object
' back.
#Region "Namespaces"
Imports Infragistics.Win.DataVisualization

#End Region ' Namespaces

Public Class SamplesForm
	Inherits System.Windows.Forms.Form
#Region "Data Members"

	''' <summary>
	''' Stays Nothing until Load has run CreateChart, which is why most handlers test it before
	''' touching the chart.
	''' </summary>
	Protected DataChart As UltraDataChart
	''' <summary>
	''' Set by CreateChart; the checkbox removes and reinserts this same object rather than building
	''' a new series.
	''' </summary>
	Private _columnSeries As Series
	''' <summary>
	''' Feeds both the category X axis and the column series, while CategoryData2 feeds the line
	''' series; both must exist before CreateChart reads them.
	''' </summary>
	Private CategoryData1 As Extension.Models.CategoryDataRandomSample

	Private CategoryData2 As Extension.Models.CategoryDataRandomSample

#End Region ' Data Members

#Region "Constructor"

	Public Sub New()

	  ' This call is required by the Windows Form Designer.
		InitializeComponent()

	  ' Add any initialization after the InitializeComponent() call.
		AddHandler Me.Load, AddressOf SamplesForm_Load
		' Wired after InitializeComponent because the controls are only created there.
		AddHandler Me.cmbBrush.ColorChanged, AddressOf Me.cmbBrush_ColorChanged
		AddHandler Me.cmbOutline.ColorChanged, AddressOf Me.cmbOutline_ColorChanged
		AddHandler Me.utbThickness.ValueChanged, AddressOf Me.utbThickness_ValueChanged
		AddHandler Me.utbOpacity.ValueChanged, AddressOf Me.utbOpacity_ValueChanged
		AddHandler Me.utbTransitionDuration.ValueChanged, AddressOf Me.utbTransitionDuration_ValueChanged
		AddHandler Me.chkPlotColumnSeries.CheckedChanged, AddressOf Me.chkPlotColumnSeries_CheckedChanged
		AddHandler Me.chkUseInterpolation.CheckedChanged, AddressOf Me.chkUseInterpolation_CheckedChanged
	End Sub

#End Region ' Constructor


#Region "Methods"

#Region "Sample==>Initialize"


	Private Sub SamplesForm_Load(sender As System.Object, e As System.EventArgs)
		' The theme stream can come back Nothing, in which case the default styling is left as it
		' is.
		Dim stream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

		If stream IsNot Nothing Then
			Infragistics.Win.AppStyling.StyleManager.Load(stream)
			stream.Dispose()
		End If

		' Runs before CreateChart because the highlight layer copies its starting values from
		' these controls.
		Me.InitializeForm()

		Me.CategoryData1 = New Extension.Models.CategoryDataRandomSample()
		Me.CategoryData2 = New Extension.Models.CategoryDataRandomSample()

		Me.DataChart = Me.CreateChart()
		Me.PanelCenter.ClientArea.Controls.Add(Me.DataChart)
	End Sub

	Private Sub cmbBrush_ColorChanged(sender As Object, e As EventArgs)
		If DataChart IsNot Nothing Then
			' FirstOrDefault returns Nothing when the chart has no highlight layer, and the
			' handler then does nothing.
			Dim hoverLayer = DataChart.Series.OfType(Of CategoryHighlightLayer)().FirstOrDefault()

			If hoverLayer IsNot Nothing Then
				If cmbBrush.Value IsNot Nothing Then
					' Value is an Object holding a Color, so it is unboxed to Color first and then
					' converted to the chart library's Brush.
					hoverLayer.Brush = CType(CType(cmbBrush.Value, Color), Brush)
				Else
					' A cleared picker falls back to the default control background colour.
					hoverLayer.Brush = CType(Control.DefaultBackColor, Brush)
				End If
			End If
		End If
	End Sub

	Private Sub cmbOutline_ColorChanged(sender As Object, e As EventArgs)
		If DataChart IsNot Nothing Then
			Dim hoverLayer = DataChart.Series.OfType(Of CategoryHighlightLayer)().FirstOrDefault()

			If hoverLayer IsNot Nothing Then
				If cmbOutline.Value IsNot Nothing Then
					hoverLayer.Outline = CType(CType(cmbOutline.Value, Color), Brush)
				Else
					hoverLayer.Outline = CType(Control.DefaultBackColor, Brush)
				End If
			End If
		End If
	End Sub

	Private Sub utbThickness_ValueChanged(sender As Object, e As EventArgs)
		Me.lblThickness.Text = String.Format("{0} {1}", My.Resources.Resources.Thickness, utbThickness.Value)

		If (Me.DataChart IsNot Nothing) Then
			Dim hoverLayer = DataChart.Series.OfType(Of CategoryHighlightLayer)().FirstOrDefault()

			If (hoverLayer IsNot Nothing) Then
				hoverLayer.Thickness = CDbl(utbThickness.Value)
			End If
		End If
	End Sub

	Private Sub utbOpacity_ValueChanged(sender As Object, e As EventArgs)
		' The track bar's 0–10 range is scaled to an opacity of 0.0–1.0; the default 3 shows as
		' 0.3 and sets Opacity to 0.3.
		Me.lblOpacity.Text = String.Format("{0} {1}", My.Resources.Resources.Opacity, utbOpacity.Value / 10)

		If (Me.DataChart IsNot Nothing) Then
			Dim hoverLayer = DataChart.Series.OfType(Of CategoryHighlightLayer)().FirstOrDefault()

			If (hoverLayer IsNot Nothing) Then
				hoverLayer.Opacity = CDbl(utbOpacity.Value) / 10
			End If
		End If
	End Sub

	Private Sub utbTransitionDuration_ValueChanged(sender As Object, e As EventArgs)
		Me.lblTransitionDuration.Text = String.Format("{0} {1}", My.Resources.Resources.Transition, utbTransitionDuration.Value)

		If (Me.DataChart IsNot Nothing) Then
			Dim hoverLayer = DataChart.Series.OfType(Of CategoryHighlightLayer)().FirstOrDefault()

			If (hoverLayer IsNot Nothing) Then
				' The track bar runs 0–1000 with a default of 500.
				hoverLayer.TransitionDuration = CInt(utbTransitionDuration.Value)
			End If
		End If
	End Sub

	Private Sub chkPlotColumnSeries_CheckedChanged(sender As Object, e As System.EventArgs)
		Dim editor = TryCast(sender, Win.UltraWinEditors.UltraCheckEditor)

		' Skips the toggle if the sender is not a check editor or the chart has not been built
		' yet.
		If Not (editor Is Nothing Or _columnSeries Is Nothing Or Me.DataChart Is Nothing) Then
			' The Contains checks stop the same series from being inserted twice or removed when
			' it is absent.
			If editor.Checked AndAlso Not DataChart.Series.Contains(_columnSeries) Then
				' Index 0 puts the columns back at the start of the series collection, the
				' position CreateChart gave them.
				DataChart.Series.Insert(0, _columnSeries)
			ElseIf Not editor.Checked AndAlso DataChart.Series.Contains(_columnSeries) Then
				DataChart.Series.Remove(_columnSeries)
			End If
		End If
	End Sub

	Private Sub chkUseInterpolation_CheckedChanged(sender As Object, e As EventArgs)
		Dim hoverLayer = DataChart.Series.OfType(Of CategoryHighlightLayer)().FirstOrDefault()
		If hoverLayer IsNot Nothing Then
			hoverLayer.UseInterpolation = chkUseInterpolation.Checked
		End If
	End Sub

	''' <summary>
	''' Initializes text strings and tooltips in the form.
	''' </summary>
	Public Sub InitializeForm()
		Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle

		' Set splitters images and direction to preferred
		System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

		' Initialize code viewer.
		Me.sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		Me.sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath

		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath
		' The thickness range is 1–10, so the layer's Thickness is never below 1.
		Me.utbThickness.MinValue = 1
		Me.utbThickness.MaxValue = 10
		Me.utbThickness.Value = 1

		Me.utbOpacity.MinValue = 0
		Me.utbOpacity.MaxValue = 10
		Me.utbOpacity.Value = 3
		Me.utbTransitionDuration.MinValue = 0
		Me.utbTransitionDuration.MaxValue = 1000
		Me.utbTransitionDuration.Value = 500

		Me.utbTransitionDuration.LargeChange = 100

		' Setting these values before the chart exists only fills the pickers; CreateChart reads
		' them afterwards.
		Me.cmbBrush.Value = Color.FromArgb(255, 32, 32, 32)
		Me.cmbOutline.Value = Color.FromArgb(255, 58, 179, 231)
	End Sub

#End Region ' Sample==>Initialize

#Region "Sample==>DataBind"

	Public Function CreateChart() As UltraDataChart
		Dim newChart As New UltraDataChart

		newChart.BackColor = Color.White
		newChart.PlotAreaBackground = New Infragistics.Win.DataVisualization.SolidColorBrush() With {
		 .Color = Color.White
		}

		newChart.Dock = DockStyle.Fill

		' Dock Fill sizes the chart to the panel once it is added, so these only give a starting
		' size.
		newChart.Width = 400
		newChart.Height = 200

		' One X axis and one Y axis are shared by both series and, through them, by the highlight
		' layer.
		Dim xAxis = New CategoryXAxis() With {
		 .Label = "Category",
		 .DataSource = Me.CategoryData1
		}

		xAxis.LabelLocation = AxisLabelsLocation.OutsideBottom
		Dim yAxis = New NumericYAxis()

		Dim newColumnSeries = New ColumnSeries() With {
		 .DataSource = Me.CategoryData1,
		 .ValueMemberPath = "Value",
		 .XAxis = xAxis,
		 .YAxis = yAxis
		}

		_columnSeries = newColumnSeries

		Dim newLineSeries = New LineSeries() With {
		 .DataSource = Me.CategoryData2,
		 .ValueMemberPath = "Value",
		 .XAxis = xAxis,
		 .YAxis = yAxis,
		 .MarkerType = MarkerType.Circle
		}

		' Uses the same conversions as the control handlers, so opacity 3 becomes 0.3 here too.
		Dim highlightLayer = New CategoryHighlightLayer() With {
		 .Brush = CType(Me.cmbBrush.Value, Color),
		 .Outline = CType(Me.cmbOutline.Value, Color),
		 .Opacity = CDbl(Me.utbOpacity.Value) / 10,
		 .Thickness = CDbl(Me.utbThickness.Value),
		 .TransitionDuration = CInt(Me.utbTransitionDuration.Value),
		 .UseInterpolation = Me.chkUseInterpolation.Checked
		}

		newChart.Axes.Add(xAxis)
		newChart.Axes.Add(yAxis)

		newChart.Series.Add(newColumnSeries)
		newChart.Series.Add(newLineSeries)
		newChart.Series.Add(highlightLayer)

		' ActualBrush and ActualOutline are read after the series is added to the chart, fixing
		' the resolved colours as explicit values on the object that the checkbox later removes
		' and reinserts.
		_columnSeries.Brush = _columnSeries.ActualBrush
		_columnSeries.Outline = _columnSeries.ActualOutline

		Return newChart
	End Function

#End Region ' Sample==>DataBind

#End Region ' Methods
End Class
