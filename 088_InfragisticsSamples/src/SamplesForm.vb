' Shows a data chart with a column series and a line series on shared category and numeric axes,
' plus an item tooltip layer whose settings follow two form controls. The constructor loads an
' optional theme, builds the designer controls and wires the handlers. The Load handler first sets
' captions and track bar limits, then creates two random data samples, and only then builds the
' chart, because the axis and series bind to those samples. The column series is kept in a field
' so a checkbox can remove and reinsert that same instance, while the tooltip handlers look up the
' layer by type among the chart's series.
Imports Infragistics.Win.DataVisualization

Partial Public Class SamplesForm
	Inherits Form
	Protected DataChart As UltraDataChart

	Public Sub New()
		' A missing theme stream is skipped and the form keeps its default look; the theme is
		' loaded before InitializeComponent.
		Using themeStream As System.IO.Stream = Infragistics.Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
			If themeStream IsNot Nothing Then
				Infragistics.Win.AppStyling.StyleManager.Load(themeStream)
			End If
		End Using

		' Call InitializeComponent to create form
		InitializeComponent()

		AddHandler Load, AddressOf SamplesForm_Load
		AddHandler utbTransitionDuration.ValueChanged, AddressOf utbTransitionDuration_ValueChanged
		AddHandler chkPlotColumnSeries.CheckedChanged, AddressOf chkPlotColumnSeries_CheckedChanged
		AddHandler chkUseInterpolation.CheckedChanged, AddressOf chkUseInterpolation_CheckedChanged
	End Sub

	Private _columnSeries As Series
	Private CategoryData1 As Extension.Models.CategoryDataRandomSample
	Private CategoryData2 As Extension.Models.CategoryDataRandomSample

	Private Sub SamplesForm_Load(sender As Object, e As EventArgs)
		' Initialize the appearance of the form
		Me.InitializeForm()

		CategoryData1 = New Extension.Models.CategoryDataRandomSample
		CategoryData2 = New Extension.Models.CategoryDataRandomSample

		' Initialize the chart
		Me.DataChart = CreateChart()
		PanelCenter.ClientArea.Controls.Add(Me.DataChart)
	End Sub


	Private Sub utbTransitionDuration_ValueChanged(sender As Object, e As EventArgs)
		lblTransitionDuration.Text = String.Format("{0} {1}", My.Resources.Resources.Transition, utbTransitionDuration.Value)

		' Once the track bar value changes, we want to set the TransitionDuration on
		' the ItemToolTipLayer we added to the chart.
		If DataChart IsNot Nothing Then
			' The null check matters because InitializeForm sets the track bar value before
			' CreateChart has run.
			Dim toolTipSeries = DataChart.Series.OfType(Of ItemToolTipLayer)().FirstOrDefault()
			If toolTipSeries IsNot Nothing Then
				toolTipSeries.TransitionDuration = utbTransitionDuration.Value
			End If
		End If
	End Sub

	Private Sub chkPlotColumnSeries_CheckedChanged(sender As Object, e As EventArgs)
		Dim newState As Infragistics.Win.UltraWinEditors.UltraCheckEditor = TryCast(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor)
		' Returns until both the chart and the stored column series exist.
		If newState Is Nothing Or _columnSeries Is Nothing Or DataChart Is Nothing Then Return
		If newState.Checked AndAlso Not DataChart.Series.Contains(_columnSeries) Then
			' Index 0 puts the columns back at the front of the series collection, ahead of the
			' line series and tooltip layer, as at creation.
			DataChart.Series.Insert(0, _columnSeries)
		ElseIf Not newState.Checked AndAlso DataChart.Series.Contains(_columnSeries) Then
			DataChart.Series.Remove(_columnSeries)
		End If
	End Sub

	Private Sub chkUseInterpolation_CheckedChanged(sender As Object, e As EventArgs)
		' Once this checkbox is toggled, we want to modify the UseInterpolation property
		' of the ItemToolTipLayer we added to the chart
		Dim toolTipSeries = DataChart.Series.OfType(Of ItemToolTipLayer).FirstOrDefault()
		If toolTipSeries IsNot Nothing Then
			toolTipSeries.UseInterpolation = chkUseInterpolation.Checked
		End If
	End Sub

	Public Sub InitializeForm()
		UltraFormManager1.FormStyleSettings.Caption = My.Resources.Resources.SampleTitle
		System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)
		sampleInfo.SampleDescription = My.Resources.SamplesBrowser.SampleDescription
		sampleInfo.SampleTitle = My.Resources.Resources.CodeViewer
		sampleInfo.CodeViewerFilePathCS = My.Resources.Resources.CS_CodeViewerFilePath
		sampleInfo.CodeViewerFilePathVB = My.Resources.Resources.VB_CodeViewerFilePath

		utbTransitionDuration.MinValue = 0
		utbTransitionDuration.MaxValue = 1000
		' InitializeForm runs before CreateChart, so 500 is the duration the new tooltip layer
		' starts with.
		utbTransitionDuration.Value = 500
		utbTransitionDuration.LargeChange = 100
	End Sub

	Public Function CreateChart() As UltraDataChart
		Dim chart As New UltraDataChart()
		chart.BackColor = Color.White
		chart.PlotAreaBackground = New SolidColorBrush With {.Color = Color.White}
		chart.Dock = DockStyle.Fill
		chart.Width = 400
		chart.Height = 200

		' The axis takes its categories from the first sample, and the line series draws the
		' second sample over the same categories.
		Dim xAxis As New CategoryXAxis With {.Label = "Category", .DataSource = CategoryData1}
		xAxis.LabelLocation = AxisLabelsLocation.OutsideBottom
		Dim yAxis As New NumericYAxis()

		Dim colSeries As New ColumnSeries With {
			.DataSource = CategoryData1,
			.ValueMemberPath = "Value",
			.XAxis = xAxis,
			.YAxis = yAxis,
			.ShowDefaultTooltip = True
		}
		' Kept so the checkbox handler works on this exact instance.
		_columnSeries = colSeries

		Dim lnSeries As New LineSeries With {
			.DataSource = CategoryData2,
			.ValueMemberPath = "Value",
			.XAxis = xAxis,
			.YAxis = yAxis,
			.MarkerType = MarkerType.Circle,
			.ShowDefaultTooltip = True
		}

		Dim toolTipLayer As New ItemToolTipLayer()
		' Starting values are copied from the controls; later changes arrive through the handlers.
		toolTipLayer.TransitionDuration = utbTransitionDuration.Value
		toolTipLayer.UseInterpolation = chkUseInterpolation.Checked

		chart.Axes.Add(xAxis)
		chart.Axes.Add(yAxis)
		chart.Series.Add(colSeries)
		chart.Series.Add(lnSeries)
		chart.Series.Add(toolTipLayer)

		' After the series is added, its actual brush and outline are copied into Brush and
		' Outline, making them explicit on the instance that gets removed and reinserted.
		_columnSeries.Brush = _columnSeries.ActualBrush
		_columnSeries.Outline = _columnSeries.ActualOutline

		Return chart
	End Function

End Class
