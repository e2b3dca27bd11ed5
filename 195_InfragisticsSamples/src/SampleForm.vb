' Builds a form with four zoomable charts in a two-by-two table: energy output per country as
' columns and as bars, a generated stock price series, and a country scatter plot on logarithmic
' axes. On load it applies an embedded theme, fills the form's caption and sample info, creates
' the data sets, and passes each one to a Create method that returns a configured chart. The four
' chart fields are filled during load and are then shared with the reset-zoom handler. Three label
' formatters turn axis values and stock points into short text.
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Extension

Imports Infragistics.Win

Partial Public Class SampleForm

	''' <summary>
	''' Assigned once in Form1Load; btnResetZoom_Click expects all four to be set.
	''' </summary>
	Protected ColumnChart As UltraDataChart
	Protected BarChart As UltraDataChart
	Protected PriceChart As UltraDataChart
	Protected ScatterChart As UltraDataChart

	Protected DataCountries As Extension.Models.CountryDataList
	Protected DataProperties As Dictionary(Of String, String)

	''' <summary>
	''' Charts are built in the Load handler rather than here, so the designer controls from
	''' InitializeComponent already exist when they are added to tableLayoutPanel1.
	''' </summary>
	Public Sub New()
		Me.InitializeComponent()
		AddHandler Me.Load, New EventHandler(AddressOf Me.Form1Load)
	End Sub

	Private Sub Form1Load(ByVal sender As Object, ByVal e As EventArgs)
		' The Using block disposes the theme stream after the style manager has read it; when no
		' stream comes back, styling is skipped and the form keeps its default look.
		Using theme As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)

			If theme IsNot Nothing Then
				Win.AppStyling.StyleManager.Load(theme)
			End If
		End Using

		Me.InitializeForm()

		' Only the year is kept, so the price data runs from the start year five years back to the
		' current year, with a 60-day step.
		Dim dateInfo = DateTime.Now.Year
		Dim dataPrice = Models.DataStockSample.Generate(dateInfo - 5, dateInfo, TimeSpan.FromDays(60))
		' The column and bar charts share this one data set and differ only in axis orientation.
		Dim dataEnergy = (New Models.EnergyProductionDataSample()).EnergyTop3Countries

		Me.PriceChart = Me.CreatePriceChart(dataPrice, My.Resources.AxisType_Price)
		Me.ColumnChart = Me.CreateColumnChart(dataEnergy, My.Resources.AxisType_Column)
		Me.BarChart = Me.CreateBarChart(dataEnergy, My.Resources.AxisType_Bar)

		Dim dataProvider As New Extension.WorldDataProvider
		Me.DataCountries = dataProvider.GetCountriesData(0)

		Me.ScatterChart = Me.CreateScatterChart(Me.DataCountries, My.Resources.AxisType_Scatter)

		tableLayoutPanel1.Controls.Add(Me.ColumnChart, 0, 0)
		tableLayoutPanel1.Controls.Add(Me.BarChart, 1, 0)
		tableLayoutPanel1.Controls.Add(Me.PriceChart, 0, 1)
		tableLayoutPanel1.Controls.Add(Me.ScatterChart, 1, 1)

		' The handler is attached last, after every chart field is assigned, so a click never
		' resets the zoom of an unassigned chart.
		AddHandler Me.btnResetZoom.Click, AddressOf Me.btnResetZoom_Click
	End Sub

#Region "Event handlers"

	''' <summary>
	''' Used by the price chart's category axis, where each label's item is a stock point; it shows
	''' just its year. An item of any other type falls back to the label info's ToString.
	''' </summary>
	Private Function OnAxisXFormatLabel(ByVal info As AxisLabelInfo) As String
		Dim dataPoint = TryCast(info.Item, Models.DataStockPoint)
		If dataPoint IsNot Nothing Then
			Return dataPoint.Date.ToString("yyyy")
		Else
			Return info.ToString()
		End If
	End Function

	''' <summary>
	''' Shared by the column chart's Y axis and the bar chart's numeric X axis. It keeps at most one
	''' decimal, so 1234.56 gives "1234.6" and 12 gives "12".
	''' </summary>
	Private Function OnAxisYFormatLabel(ByVal info As AxisLabelInfo) As String
		Dim value As Double = info.Value
		Return String.Format("{0:0.#}", value)
	End Function

	''' <summary>
	''' The thresholds are checked in ascending order, so the first match wins. Negative values also
	''' take the first branch. Each comma directly before the decimal point divides by 1000: 2500
	''' gives "2.5 K", 2,500,000 gives "2.5 M", and 0.004 gives "0.004".
	''' </summary>
	Private Shared Function OnNumericAxisFormatLabel(ByVal info As AxisLabelInfo) As String
		Dim value As Double = info.Value

		If value < 0.01 Then
			Return String.Format("{0:0.00#}", value)
		ElseIf value < 0.1 Then
			Return String.Format("{0:0.0#}", value)
		ElseIf value < 1 Then
			Return String.Format("{0:0.0}", value)
		ElseIf value < 1000 Then
			Return String.Format("{0:0.#}", value)
		ElseIf value < 1000000 Then
			Return String.Format("{0:#,0,.#} K", value)
		ElseIf value < 1000000000 Then
			Return String.Format("{0:#,0,,.#} M", value)
		ElseIf value < 1000000000000 Then
			Return String.Format("{0:#,0,,,.#} B", value)
		ElseIf value < 1000000000000000 Then
			Return String.Format("{0:#,0,,,,.#} T", value)
		Else
			' Values of 10^15 and above use the default numeric text.
			Return value.ToString()
		End If
	End Function

	Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs)
		Me.ColumnChart.ResetZoom()
		Me.BarChart.ResetZoom()
		Me.PriceChart.ResetZoom()
		Me.ScatterChart.ResetZoom()
	End Sub

#End Region

#Region "Chart creation"

	''' <summary>
	''' Called from Form1Load after the theme is loaded, so the caption and sample info are set
	''' under the loaded styling.
	''' </summary>
	Public Sub InitializeForm()
		Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

		System.Windows.Forms.FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

		Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
		Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
		Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle
		Me.btnResetZoom.Font = New Font(FontFamily.GenericSansSerif, 10)
	End Sub

	''' <summary>
	''' Both column series read the same rows and share one pair of axes, so the Coal and Hydro
	''' columns for each country sit side by side on one scale.
	''' </summary>
	Public Function CreateColumnChart(ByVal data As IEnumerable, ByVal subtitle As String) As UltraDataChart
		Dim chart As New UltraDataChart()
		chart.BackColor = Color.White
		chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
		chart.Dock = DockStyle.Fill
		chart.Width = 400
		chart.Height = 200
		' The right padding keeps the last column and labels clear of the chart edge.
		chart.Padding = New Padding(0, 0, 20, 0)
		chart.Subtitle = subtitle
		chart.VerticalZoomable = True
		chart.HorizontalZoomable = True

		' The category axis needs the same data source as the series so that it has one slot per
		' row.
		Dim xAxis = New CategoryXAxis() With {.Label = "Country", .DataSource = data, .LabelLocation = AxisLabelsLocation.OutsideBottom}
		Dim yAxis = New NumericYAxis() With {.LabelExtent = 50, .LabelHorizontalAlignment = Portable.Components.UI.HorizontalAlignment.Right}
		AddHandler yAxis.FormatLabel, AddressOf OnAxisYFormatLabel

		Dim columnSeries = New ColumnSeries() With {
			.DataSource = data,
			.ValueMemberPath = "Coal",
			.XAxis = xAxis,
			.YAxis = yAxis,
			.IsHighlightingEnabled = True,
			.IsTransitionInEnabled = False
		}

		Dim column2Series = New ColumnSeries() With {
			.DataSource = data,
			.ValueMemberPath = "Hydro",
			.XAxis = xAxis,
			.YAxis = yAxis,
			.IsHighlightingEnabled = True,
			.IsTransitionInEnabled = False
		}

		chart.Axes.Add(xAxis)
		chart.Axes.Add(yAxis)
		chart.Series.Add(columnSeries)
		chart.Series.Add(column2Series)

		Return chart
	End Function

	Public Function CreateBarChart(ByVal data As IEnumerable, ByVal subtitle As String) As UltraDataChart
		Dim chart As New UltraDataChart()
		chart.BackColor = Color.White
		chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
		chart.Dock = DockStyle.Fill
		chart.Width = 400
		chart.Height = 200
		chart.Padding = New Padding(0, 0, 20, 0)
		chart.Subtitle = subtitle
		chart.VerticalZoomable = True
		chart.HorizontalZoomable = True

		' The axes are swapped relative to the column chart: values run along X and countries
		' along Y, with the Y axis given a wider label extent for country names.
		Dim xAxis = New NumericXAxis() With {.LabelLocation = AxisLabelsLocation.OutsideBottom}
		AddHandler xAxis.FormatLabel, AddressOf OnAxisYFormatLabel
		Dim yAxis = New CategoryYAxis() With {
			.Label = "Country",
			.LabelExtent = 90,
			.DataSource = data,
			.LabelHorizontalAlignment = Portable.Components.UI.HorizontalAlignment.Right
		}

		Dim barSeries = New BarSeries() With {
			.DataSource = data,
			.ValueMemberPath = "Coal",
			.XAxis = xAxis,
			.YAxis = yAxis,
			.IsHighlightingEnabled = True,
			.IsTransitionInEnabled = False
		}

		Dim bar2Series = New BarSeries() With {
			.DataSource = data,
			.ValueMemberPath = "Hydro",
			.XAxis = xAxis,
			.YAxis = yAxis,
			.IsHighlightingEnabled = True,
			.IsTransitionInEnabled = False
		}

		chart.Axes.Add(xAxis)
		chart.Axes.Add(yAxis)
		chart.Series.Add(barSeries)
		chart.Series.Add(bar2Series)

		Return chart
	End Function

	Public Function CreatePriceChart(ByVal data As IEnumerable, ByVal subtitle As String) As UltraDataChart
		Dim chart As New UltraDataChart() With {
			.Width = 400,
			.Height = 200,
			.Dock = DockStyle.Fill
		}
		chart.BackColor = Color.White
		chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
		chart.Subtitle = subtitle
		chart.VerticalZoomable = True
		chart.HorizontalZoomable = True

		' Clustering mode lets the category axis group the dated points instead of drawing a slot
		' per label; the formatter below shows each label as a year.
		Dim xAxis = New CategoryXAxis() With {.Label = "Date", .DataSource = data, .LabelLocation = AxisLabelsLocation.OutsideBottom, .UseClusteringMode = True}
		AddHandler xAxis.FormatLabel, AddressOf OnAxisXFormatLabel
		Dim yAxis = New NumericYAxis() With {.LabelExtent = 50, .LabelHorizontalAlignment = Portable.Components.UI.HorizontalAlignment.Right}
		AddHandler yAxis.FormatLabel, AddressOf OnAxisYFormatLabel

		' One series draws open, high, low and close prices from the same rows, and the volume
		' field is taken from the Volume member.
		Dim priceSeries = New FinancialPriceSeries() With {
			.DataSource = data,
			.OpenMemberPath = "Open",
			.CloseMemberPath = "Close",
			.HighMemberPath = "High",
			.LowMemberPath = "Low",
			.VolumeMemberPath = "Volume",
			.XAxis = xAxis,
			.YAxis = yAxis,
			.IsTransitionInEnabled = False
		}

		chart.Axes.Add(xAxis)
		chart.Axes.Add(yAxis)
		chart.Series.Add(priceSeries)

		Return chart
	End Function

	Public Function CreateScatterChart(ByVal data As IEnumerable, ByVal subtitle As String) As UltraDataChart
		Dim chart As New Win.DataVisualization.UltraDataChart() With
		{
		.Width = 400,
		.Height = 200,
		.Dock = DockStyle.Fill
		}
		chart.Subtitle = subtitle
		chart.BackColor = Color.White
		chart.PlotAreaBackground = New SolidColorBrush() With {.Color = Color.White}
		chart.VerticalZoomable = True
		chart.HorizontalZoomable = True

		' Population and GDP per capita are plotted on logarithmic axes, both labelled by
		' OnNumericAxisFormatLabel, so values that differ by orders of magnitude fit on one plot
		' with K, M, B and T suffixes.
		Dim xAxis = New NumericXAxis() With {.IsLogarithmic = True}
		AddHandler xAxis.FormatLabel, AddressOf OnNumericAxisFormatLabel
		Dim xAxis2 = New NumericYAxis() With {.IsLogarithmic = True}
		AddHandler xAxis2.FormatLabel, AddressOf OnNumericAxisFormatLabel
		Dim yAxis = New NumericYAxis() With {.LabelExtent = 20, .LabelLocation = AxisLabelsLocation.OutsideRight}

		' The series uses xAxis2 as its vertical axis. The power-law trend line is drawn 5 units
		' thick over the circle markers.
		Dim scatterSeries = New ScatterSeries() With {
			.DataSource = data,
			.XMemberPath = "Population",
			.YMemberPath = "GdpPerCapita",
			.XAxis = xAxis,
			.YAxis = xAxis2,
			.MarkerType = MarkerType.Circle,
			.IsHighlightingEnabled = True,
			.TrendLineType = TrendLineType.PowerLawFit,
			.TrendLineThickness = 5
		}

		chart.Axes.Add(xAxis)
		chart.Axes.Add(xAxis2)
		chart.Axes.Add(yAxis)
		chart.Series.Add(scatterSeries)

		Return chart
	End Function

#End Region

End Class
