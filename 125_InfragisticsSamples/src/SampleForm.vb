Imports Infragistics.Extension
Imports Infragistics.Extension.Models
Imports Infragistics.Extension.Services

Imports Infragistics.Win
Imports Infragistics.Win.DataVisualization

Partial Public Class SampleForm

    Protected PriceChart1 As UltraDataChart
	Protected PriceChart2 As UltraDataChart

	Protected StockService As DataStockService

	Public Sub New()
		InitializeComponent()

		' Add load handler.
		AddHandler Load, AddressOf Form1Load
	End Sub

    ''' <summary>
    ''' Form initialization
    ''' </summary>
    Private Sub Form1Load(sender As Object, e As EventArgs)

        'Set theme
        Using theme As System.IO.Stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' A missing theme resource is skipped and the default styling is kept.
            If theme IsNot Nothing Then
                Infragistics.Win.AppStyling.StyleManager.Load(theme)
            End If
        End Using

        'Initialize form
        InitializeForm()

        'Initialize DataChart Services
        StockService = New DataStockService()
        AddHandler StockService.DataStockReceived, AddressOf StockService_DataStockReceived

        'Get Datasource of PriceChart
        Dim PriceData As DataStockList = StockService.DataPoints

        'Create DataChart
        PriceChart1 = CreatePriceChart(PriceData, My.Resources.Specific_Range_Axis)

        ' Both charts share the same PriceData instance and differ only in subtitle and in the
        ' axis settings applied later.
        PriceChart2 = CreatePriceChart(PriceData, My.Resources.Auto_Range_Axis)

        'Add DataChart to Control
        tableLayoutPanel1.Controls.Add(Me.PriceChart1, 0, 0)
        tableLayoutPanel1.Controls.Add(Me.PriceChart2, 0, 1)

		' These handlers are attached only after both charts exist, since they use PriceChart1 and
		' InitializeForm sets slider values before the charts are created.
		AddHandler btnResetZoom.Click, AddressOf btnResetZoom_Click
		AddHandler utbRangeMin.ValueChanged, AddressOf utbRangeMin_ValueChanged
		AddHandler utbRangeMax.ValueChanged, AddressOf utbRangeMax_ValueChanged
		AddHandler utbYAxisInterval.ValueChanged, AddressOf utbYAxisInterval_ValueChanged
	End Sub

    Private Function OnAxisXFormatLabel(info As AxisLabelInfo) As String
        Dim item As DataStockPoint = TryCast(info.Item, DataStockPoint)
        If item IsNot Nothing Then
            Return item.Date.ToString(My.Resources.DateFormat)
        Else
            ' Labels whose item is not a DataStockPoint fall back to the label info's own text.
            Return info.ToString()
        End If
    End Function

    Private Function OnAxisYFormatLabel(info As AxisLabelInfo) As String
        Dim value As Double = info.Value
        ' Keeps at most one decimal place, e.g. 912.34 shows as "912.3" and 900 shows as "900".
        Return String.Format("{0:0.#}", value)
    End Function

    ''' <summary>
    ''' The service's points are copied into a new DataStockList before rebinding, so the chart is
    ''' not given the service's own collection.
    ''' </summary>
    Private Sub StockService_DataStockReceived(ByVal sender As Object, e As DataStockReceivedEventArgs)

        'Creats a new list
        Dim PriceList = New DataStockList()

        'Adds elements of the list to the new List
        PriceList.AddRange(StockService.DataPoints)
        UpdatePriceChart(PriceList)

    End Sub

    ''' <summary>
    ''' Occurs when the value of Y axis Minimum Range changes
    ''' </summary>
    Private Sub utbRangeMin_ValueChanged(ByVal sender As Object, e As EventArgs)

		'Gets Y axis of DataChart
		Dim yAxis = TryCast(PriceChart1.Axes(1), Infragistics.Win.DataVisualization.NumericYAxis)

		' If Axes(1) is not a NumericYAxis, the slider change is ignored and the label is left
		' unchanged.
		If yAxis IsNot Nothing Then

			' Sets UltraTrackBar Minimum Value as Minimum Value for Y axis
			yAxis.MinimumValue = utbRangeMin.Value
			lblRangeMin.Text = String.Format("{0} {1}", My.Resources.YAxisRangeMin, utbRangeMin.Value)

		End If

	End Sub

    ''' <summary>
    ''' Occurs when the value of Y axis Maximum Range changes
    ''' </summary>
    Private Sub utbRangeMax_ValueChanged(ByVal sender As Object, e As EventArgs)

		'Gets Y axis of DataChart
		Dim yAxis = TryCast(PriceChart1.Axes(1), Infragistics.Win.DataVisualization.NumericYAxis)

		If yAxis IsNot Nothing Then

			' Sets UltraTrackBar Maximum Value as Maximum Value for Y axis
			yAxis.MaximumValue = utbRangeMax.Value
			lblRangeMax.Text = String.Format("{0} {1}", My.Resources.YAxisRangeMax, utbRangeMax.Value)
		End If

	End Sub

    ''' <summary>
    ''' Occurs when the value of Y axis Interval changes
    ''' </summary>
    Private Sub utbYAxisInterval_ValueChanged(ByVal sender As Object, e As EventArgs)

        'Gets Y axis of DataChart
        Dim yAxis = TryCast(PriceChart1.Axes(1), Infragistics.Win.DataVisualization.NumericYAxis)

		If yAxis IsNot Nothing Then

			' Sets UltraTrackBar Value as Interval for Y axis
			yAxis.Interval = utbYAxisInterval.Value
			lblYAxisInterval.Text = String.Format("{0} {1}", My.Resources.YAxisInterval, utbYAxisInterval.Value)

		End If

	End Sub

    ''' <summary>
    ''' Resets PriceChart Zoom 
    ''' </summary>
    Private Sub btnResetZoom_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Both charts are reset, since each one can be zoomed on its own.
        PriceChart1.ResetZoom()
        PriceChart2.ResetZoom()

    End Sub

    Public Sub InitializeForm()

		' Initializes the form.
		UltraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
		System.Windows.Forms.FormManager.LoadImagesFor(Me, SplitterTop, SplitterRight, Nothing)

		' Initializes the sample information.
		sampleInfo.SampleDescription = My.Resources.SampleDescription
		sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
		sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
		sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

		' Sets the font in the labels.
		gbxYAxisRange.Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 10.0F)
		lblYAxisInterval.Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 10.0F)
		btnResetZoom.Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 10.0F)

		' Sets the Minimum and Maximum Values for the UltraTrackBar.
		utbRangeMin.MinValue = 800
		utbRangeMin.MaxValue = 1000
		utbRangeMin.Value = 900
		lblRangeMin.Text = String.Format("{0} {1}", My.Resources.YAxisRangeMin, utbRangeMin.Value)
		utbRangeMax.MinValue = 900
		utbRangeMax.MaxValue = 1100
		utbRangeMax.Value = 1000
		lblRangeMax.Text = String.Format("{0} {1}", My.Resources.YAxisRangeMax, utbRangeMax.Value)
		' The interval slider allows steps from 10 to 100 price units.
		utbYAxisInterval.MinValue = 10
		utbYAxisInterval.MaxValue = 100
		utbYAxisInterval.Value = (utbYAxisInterval.MinValue + utbYAxisInterval.MaxValue) \ 2
		lblYAxisInterval.Text = String.Format("{0} {1}", My.Resources.YAxisInterval, utbYAxisInterval.Value)

    End Sub


    ''' <summary>
    ''' Both the X axis and the series are bound to the same data list, and the X axis labels come
    ''' from each point's Date.
    ''' </summary>
    Public Function CreatePriceChart(data As DataStockList, subtitle As String) As UltraDataChart

        ' Create the Chart control and sets the width and height.
        Dim chart As New UltraDataChart() With {
            .Width = 400,
            .Height = 200,
            .Dock = DockStyle.Fill
        }
        'Set colors
        chart.BackColor = Color.White

        chart.PlotAreaBackground = New SolidColorBrush() With {
            .Color = Color.White
        }

        'Title
		chart.Title = data.CompanyName
		chart.Subtitle = subtitle

		' Allows vertical and horizontal zooming.
		chart.VerticalZoomable = True
		chart.HorizontalZoomable = True

		' Create the XAxis and sets the date values to the Datasource property.
		Dim xAxis As New Infragistics.Win.DataVisualization.CategoryXAxis()
        xAxis.Label = "Date"

        xAxis.DataSource = data

        xAxis.LabelLocation = AxisLabelsLocation.OutsideBottom

        xAxis.UseClusteringMode = True

        AddHandler xAxis.FormatLabel, AddressOf OnAxisXFormatLabel

        ' Create the Y axis and sets the format for the price label.
        Dim yAxis As New Infragistics.Win.DataVisualization.NumericYAxis() With {
            .LabelExtent = 50.0,
            .LabelHorizontalAlignment = Portable.Components.UI.HorizontalAlignment.Right
        }

        AddHandler yAxis.FormatLabel, AddressOf OnAxisYFormatLabel

        ' Create the Series and sets the Open, Close, High, Low and Volume values as properties.
        Dim series As New Infragistics.Win.DataVisualization.FinancialPriceSeries() With {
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

        ' Add the XAxis, YAxis and Series to the Chart.
        chart.Axes.Add(xAxis)
		' Keep this order: the X axis must be Axes(0) and the Y axis Axes(1), because the slider
		' handlers and UpdatePriceChart look the axes up by those indexes.
		chart.Axes.Add(yAxis)
		chart.Series.Add(series)

		Return chart

	End Function


    ''' <summary>
    ''' Rebinds the first series and the X axis of PriceChart1 to the same array, then redraws both.
    ''' </summary>
    Private Sub UpdatePriceChart(data As IEnumerable)

        'Gets the Datasource as array
        Dim arrData() = If(TryCast(data, Object()), data.Cast(Of Object)().ToArray())
        Dim series As Series = PriceChart1.Series.FirstOrDefault()

        'Sets the datasource
        If series IsNot Nothing Then
            series.DataSource = arrData
            series.RenderSeries(False)
        End If

        'Axis update
        Dim xAxis As CategoryXAxis = TryCast(PriceChart1.Axes(0), CategoryXAxis)
        If xAxis IsNot Nothing Then
            xAxis.DataSource = arrData
            xAxis.RenderAxis()
        End If

    End Sub

End Class
