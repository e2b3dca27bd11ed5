' Builds a stock-chart sample form with a financial price chart and a volume column chart, stacked
' in a table layout and first filled from a DataStockService. Five sliders set the point count,
' starting price, price range, starting volume and volume range; the Bind button copies them into
' a DynamicDataSettings, regenerates a DynamicDataCollection and pushes it to both charts. The
' service's DataStockReceived event pushes its own points through the same two update methods.
' Points come from the shared DynamicDataGenerator, a random walk driven by shared settings and
' one shared Random, so its settings must be set before it generates.
Option Strict On

Imports System.Collections.ObjectModel
Imports Infragistics.Extension
Imports Infragistics.Extension.Models
Imports Infragistics.Extension.Services
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.AppStyling

Namespace Infragistics.Samples
Partial Public Class SampleForm

#Region "Sample members"

    ''' <summary>
    ''' Created in Form1Load; its DataStockReceived event refreshes both charts, and the two chart
    ''' fields are what the Update methods rebind.
    ''' </summary>
    Protected StockService As DataStockService
    Protected PriceChart As UltraDataChart
    Protected VolumeChart As UltraDataChart

#End Region

#Region "Initialization"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Setup waits for Load so that it runs after InitializeComponent has created the designer
        ' controls.
        AddHandler Me.Load, AddressOf Me.Form1Load
    End Sub

    ''' <summary>
    ''' Order matters: slider ranges are set in InitializeForm before a slider value is assigned,
    ''' and handlers are attached before that assignment so its label can follow it.
    ''' </summary>
    Private Sub Form1Load(sender As Object, e As EventArgs)

        ' This sample browser requires the custom theme
        Using stream = ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' The theme is only applied when the resource is found.
            If stream IsNot Nothing Then
                StyleManager.Load(stream)
            End If
        End Using

        Me.InitializeForm()

        ' Register a handler for the Button click
        AddHandler Me.btnBind.Click, AddressOf Me.btnBind_Click
        AddHandler Me.btnReset.Click, AddressOf Me.btnReset_Click
        AddHandler Me.utbDataPoints.ValueChanged, AddressOf utbDataPoints_ValueChanged
        AddHandler Me.utbPriceChartStart.ValueChanged, AddressOf utbPriceChartStart_ValueChanged
        AddHandler Me.utbPriceChartRange.ValueChanged, AddressOf utbPriceChartRange_ValueChanged
        AddHandler Me.utbVolumeChartStart.ValueChanged, AddressOf utbVolumeChartStart_ValueChanged
        AddHandler Me.utbVolumeChartRange.ValueChanged, AddressOf utbVolumeChartRange_ValueChanged

        Me.StockService = New DataStockService()
        AddHandler Me.StockService.DataStockReceived, AddressOf Me.StockService_DataStockReceived

        Dim data As DataStockList = Me.StockService.DataPoints
        ' The ValueChanged handler is already attached, so a change here also refreshes the data
        ' points label.
        utbDataPoints.Value = data.Count

        Me.PriceChart = Me.CreatePriceChart(data)
        Me.VolumeChart = Me.CreateVolumeChart(data)

        ' The charts go in rows 1 and 2 of column 0; GrowStyle AddRows lets the panel add rows as
        ' controls are placed.
        Dim layout = New TableLayoutPanel() With {.Dock = DockStyle.Fill, .AutoSizeMode = AutoSizeMode.GrowOnly, .GrowStyle = TableLayoutPanelGrowStyle.AddRows}
        layout.Controls.Add(Me.PriceChart, 0, 1)
        layout.Controls.Add(Me.VolumeChart, 0, 2)
        Me.PanelCenter.ClientArea.Controls.Add(layout)
    End Sub
#End Region

#Region "Form Events"
     ''' <summary>
     ''' Reads every slider at click time, so each Bind reflects the current slider positions.
     ''' </summary>
     Private Sub btnBind_Click(sender As Object, e As EventArgs)

        Dim dataPointsCount As Integer = utbDataPoints.Value
        Dim priceChartRange As Integer = utbPriceChartRange.Value
        Dim volumeChartRange As Integer = utbVolumeChartRange.Value
        Dim priceChartStart As Double = utbPriceChartStart.Value
        Dim volumeChartStart As Double = utbVolumeChartStart.Value

        ' The constructor already generates 100 default points; Generate below clears them before
        ' filling with the slider settings.
        Dim collection As New DynamicDataCollection()
        ' Only five settings come from the sliders; VolumeSample, PriceSample, DateInterval and
        ' DateStart keep the DynamicDataSettings constructor defaults.
        collection.DataSettings = New DynamicDataSettings() With {.DataPoints = dataPointsCount, .PriceStart = priceChartStart, .PriceRange = priceChartRange, .VolumeStart = volumeChartStart, .VolumeRange = volumeChartRange}
        collection.Generate()

        UpdatePriceChart(collection)
        UpdateVolumeChart(collection)
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs)
        ' Undoes any zoom the user applied, since both charts allow horizontal and vertical zoom.
        Me.PriceChart.ResetZoom()
        Me.VolumeChart.ResetZoom()
    End Sub

    ''' <summary>
    ''' Each slider handler only writes a resource prefix plus the current value into its label.
    ''' </summary>
    Private Sub utbDataPoints_ValueChanged(sender As Object, e As EventArgs)
        Me.lblDataPoints.Text = String.Format("{0} {1}", My.Resources.DataPoints, utbDataPoints.Value)
    End Sub

    Private Sub utbPriceChartStart_ValueChanged(sender As Object, e As EventArgs)
        Me.lblPriceChartStart.Text = String.Format("{0} {1}", My.Resources.StartValue, Me.utbPriceChartStart.Value)
    End Sub

    Private Sub utbPriceChartRange_ValueChanged(sender As Object, e As EventArgs)
        Me.lblPriceChartRange.Text = String.Format("{0} {1}", My.Resources.RangeValue, Me.utbPriceChartRange.Value)
    End Sub

    Private Sub utbVolumeChartStart_ValueChanged(sender As Object, e As EventArgs)
        Me.lblVolumeChartStart.Text = String.Format("{0} {1}", My.Resources.StartValue, Me.utbVolumeChartStart.Value)
    End Sub

    Private Sub utbVolumeChartRange_ValueChanged(sender As Object, e As EventArgs)
        Me.lblVolumeChartRange.Text = String.Format("{0} {1}", My.Resources.RangeValue, Me.utbVolumeChartRange.Value)
    End Sub

    ''' <summary>
    ''' Builds a new DataStockList from the service's current points and sends it through the same
    ''' update path that the Bind button uses.
    ''' </summary>
    Private Sub StockService_DataStockReceived(sender As Object, e As DataStockReceivedEventArgs)

        Dim data As New DataStockList()
        data.AddRange(Me.StockService.DataPoints)

        UpdatePriceChart(data)
        UpdateVolumeChart(data)
    End Sub

    ''' <summary>
    ''' Shortens large Y-axis values: each comma just before the decimal point in the format divides
    ''' by 1000, so one comma gives thousands, two millions, three billions.
    ''' </summary>
    Private Function OnAxisYFormatLabel(info As AxisLabelInfo) As String
        Dim result As String
        Dim value = CDbl(info.Value)

        ' If the value is less than 1000, don't add an alphabetical suffix
        If value < 1000 Then
            ' For example, 12.34 gives "12.3" and 999 gives "999"; any negative value also lands
            ' here.
            result = String.Format("{0:0.#}", value)
            Return result
        End If

        ' If the value is less than 1,000,000, add a 'K' suffix, value is >= 1000
        If value < 1000000 Then
            ' For example, 2500 becomes 2.5 and is shown as "2.5 K".
            result = String.Format("{0:#,0,.#} K", value)
            Return result
        End If

        ' If the value is less than 1,000,000,000, add an 'M' suffix, value is >= 1,000,000
        If value < 1000000000 Then
            ' For example, 1,500,000 is divided by 1000 twice and shown as "1.5 M".
            result = String.Format("{0:#,0,,.#} M", value)
            Return result
        End If

        ' If the value is less than 1,000,000,000,000, add a 'B' suffix, value is >= 1,000,000,000
        If value < 1000000000000 Then
            result = String.Format("{0:#,0,,,.#} B", value)
            Return result
        End If

        ' A value of 1,000,000,000,000 or more gets no suffix and no grouping.
        result = value.ToString()
        Return result
    End Function
#End Region 'Form Events

#Region "Form Initialization"
    ''' <summary>
    ''' Sets the form caption, sample browser info, fonts and slider limits.
    ''' </summary>
    Public Sub InitializeForm()
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.SampleTitle

        Me.gbxPriceChart.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.gbxVolumeChart.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.btnBind.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)
        Me.btnReset.Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10)

        ' These limits bound what Bind can request: 10 to 1000 points, price start 1000 to 4000,
        ' volume start 2000 to 9000, and both ranges 10 to 100.
        Me.utbDataPoints.MinValue = 10
        Me.utbDataPoints.MaxValue = 1000

        Me.utbPriceChartStart.MinValue = 1000
        Me.utbPriceChartStart.MaxValue = 4000

        Me.utbPriceChartRange.MinValue = 10
        Me.utbPriceChartRange.MaxValue = 100

        Me.utbVolumeChartStart.MinValue = 2000
        Me.utbVolumeChartStart.MaxValue = 9000

        Me.utbVolumeChartRange.MinValue = 10
        Me.utbVolumeChartRange.MaxValue = 100
    End Sub
#End Region

#Region "Sample Data"
    ''' <summary>
    ''' The financial series reads Open, Close, High, Low and Volume by name from each item, so any
    ''' later data source needs properties with these names, as DynamicDataPoint has.
    ''' </summary>
    Public Function CreatePriceChart(data As DataStockList) As UltraDataChart
        Dim chart As New UltraDataChart() With {.Width = 400, .Height = 200, .Dock = DockStyle.Fill}
        chart.BackColor = System.Drawing.Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With {.Color = System.Drawing.Color.White}
        chart.Title = data.CompanyName
        chart.Subtitle = My.Resources.StockPrice
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' Create axis
        Dim xAxis As New CategoryXAxis() With {.Label = "Date", .DataSource = data, .LabelLocation = AxisLabelsLocation.OutsideBottom, .UseClusteringMode = True}
        Dim yAxis As New NumericYAxis() With {.LabelExtent = 50, .LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right}
        AddHandler yAxis.FormatLabel, AddressOf OnAxisYFormatLabel

        ' Create series
        Dim series As New FinancialPriceSeries() With {.DataSource = data, .OpenMemberPath = "Open", .CloseMemberPath = "Close", .HighMemberPath = "High", .LowMemberPath = "Low", .VolumeMemberPath = "Volume", .XAxis = xAxis, .YAxis = yAxis, .IsTransitionInEnabled = False}

        ' Add axis and series to chart.
        chart.Axes.Add(xAxis)
        ' The X axis is added just before this, so Axes(0) is the CategoryXAxis that
        ' UpdatePriceChart looks up.
        chart.Axes.Add(yAxis)
        chart.Series.Add(series)

        Return chart
    End Function

    ''' <summary>
    ''' Same layout as the price chart, but with a column series over Volume and a 20-pixel right
    ''' padding.
    ''' </summary>
    Public Function CreateVolumeChart(data As DataStockList) As UltraDataChart
        Dim chart As New UltraDataChart()
        chart.BackColor = System.Drawing.Color.White
        chart.PlotAreaBackground = New SolidColorBrush() With {.Color = System.Drawing.Color.White}
        chart.Dock = DockStyle.Fill
        chart.Width = 400
        chart.Height = 200
        chart.Padding = New Padding(0, 0, 20, 0)
        chart.Subtitle = My.Resources.StockVolume
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' Create axis
        Dim xAxis As New CategoryXAxis() With {.Label = "Date", .DataSource = data, .LabelLocation = AxisLabelsLocation.OutsideBottom}
        Dim yAxis As New NumericYAxis() With {.LabelExtent = 50, .LabelHorizontalAlignment = Infragistics.Portable.Components.UI.HorizontalAlignment.Right}
        AddHandler yAxis.FormatLabel, AddressOf OnAxisYFormatLabel

        ' Create series
        Dim series As New ColumnSeries() With {.DataSource = data, .ValueMemberPath = "Volume", .XAxis = xAxis, .YAxis = yAxis, .IsHighlightingEnabled = True, .IsTransitionInEnabled = False}

        ' Add axis and series to chart.
        chart.Axes.Add(xAxis)
        chart.Axes.Add(yAxis)
        chart.Series.Add(series)

        Return chart
    End Function

    ''' <summary>
    ''' Turns the data into one Object array and gives that same array to both the first series and
    ''' the category axis, so the two stay in step.
    ''' </summary>
    Private Sub UpdatePriceChart(data As IEnumerable)
        ' An array is used as is; any other sequence, such as the ObservableCollection from Bind,
        ' is copied into a new array, so later changes to it do not reach the chart.
        Dim list = TryCast(data, Object()), values As Object()
        If (list IsNot Nothing) Then
            values = list
        Else
            values = data.Cast(Of Object)().ToArray()
        End If

        ' Works on the first series only; a chart with none is left unchanged.
        Dim series = PriceChart.Series.FirstOrDefault()
        If series IsNot Nothing Then
            series.DataSource = values
            series.RenderSeries(False)
        End If

        ' The axis needs to be updated with the new data as well.
        Dim xAxis = TryCast(PriceChart.Axes(0), CategoryXAxis)
        ' If Axes(0) is not a CategoryXAxis, the axis is left unchanged.
        If xAxis IsNot Nothing Then
            xAxis.DataSource = values
            xAxis.RenderAxis()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as UpdatePriceChart, applied to the volume chart.
    ''' </summary>
    Private Sub UpdateVolumeChart(data As IEnumerable)
        Dim list = TryCast(data, Object()), values As Object()
        If (list IsNot Nothing) Then
            values = list
        Else
            values = data.Cast(Of Object)().ToArray()
        End If

        Dim series = VolumeChart.Series.FirstOrDefault()
        If series IsNot Nothing Then
            series.DataSource = values
            series.RenderSeries(False)
        End If

        ' The axis needs to be updated with the new data as well.
        Dim xAxis = TryCast(VolumeChart.Axes(0), CategoryXAxis)
        If xAxis IsNot Nothing Then
            xAxis.DataSource = values
            xAxis.RenderAxis()
        End If
    End Sub

    ''' <summary>
    ''' Observable list of generated points; its contents come from the generator's shared Data
    ''' list.
    ''' </summary>
    Public Class DynamicDataCollection
        Inherits ObservableCollection(Of DynamicDataPoint)

        Public Sub New()
            Me.DataSettings = New DynamicDataSettings() With {.DataPoints = 100}
            Me.Generate()
        End Sub

        Public Property DataSettings As DynamicDataSettings

        ''' <summary>
        ''' Clear comes first, so regenerating replaces the points.
        ''' </summary>
        Public Sub Generate()
            Me.Clear()
            ' The settings go into the generator's shared property, so the last collection to call
            ' Generate sets the settings for every later shared call.
            DynamicDataGenerator.DataSettings = Me.DataSettings
            DynamicDataGenerator.Generate()
            For Each point In DynamicDataGenerator.Data
                Me.Add(point)
            Next
        End Sub
    End Class

    Public NotInheritable Class DynamicDataGenerator

        ''' <summary>
        ''' The private constructor keeps the class from being instantiated; all members are Shared.
        ''' </summary>
        Private Sub New()
        End Sub

        ''' <summary>
        ''' VB runs the shared field initializers, including Rnd, before this body, so GenerateData
        ''' can already draw random numbers here.
        ''' </summary>
        Shared Sub New()
            DataSettings = New DynamicDataSettings()
            Data = GenerateData()
        End Sub

        Public Shared Property DataSettings As DynamicDataSettings

#Region "Date Generation"
        ''' <summary>
        ''' One Random shared by all generation calls.
        ''' </summary>
        Public Shared Rnd As New Random()

        ''' <summary>
        ''' Adds one DateInterval to the given date; with the defaults, each date is 10 days after
        ''' the one before.
        ''' </summary>
        Public Shared Function GenerateStockDate(lastDate As DateTime) As DateTime
            Return lastDate.Add(DataSettings.DateInterval)
        End Function
#End Region

#Region "Volume Generation"
        ''' <summary>
        ''' Averages VolumeSample random draws in a band around the previous volume; Random.Next
        ''' excludes its upper bound.
        ''' </summary>
        Public Shared Function GenerateStockVolume(preVolume As Double) As Double
            'math.abs used to prevent negative data values
            Dim volume As Double = 0
            ' With the defaults, a previous volume of 2000 gives draws from 1900 to 2099, averaged
            ' over 5.
            Dim min As Integer = CInt(Math.Truncate(preVolume)) - DataSettings.VolumeRange
            Dim max As Integer = CInt(Math.Truncate(preVolume)) + DataSettings.VolumeRange

            For count = 0 To DataSettings.VolumeSample - 1
                volume = volume + Rnd.Next(min, max)
            Next
            ' A VolumeSample of 0 skips the loop and yields 0/0, which is NaN.
            Return Math.Abs(volume / DataSettings.VolumeSample)
        End Function
#End Region

#Region "Price Generation"
        ''' <summary>
        ''' Each open equals the previous close, which chains the points into one walk.
        ''' </summary>
        Public Shared Function GenerateStockOpen(preClose As Double) As Double
            Return preClose
        End Function

        ''' <summary>
        ''' Draws lie in open to open+PriceRange-1: an open of 1000 with a range of 20 gives draws
        ''' from 1000 to 1019, and their average, for example 1009.4, becomes the high.
        ''' </summary>
        Public Shared Function GenerateStockHigh(open As Double) As Double
            'math.abs used to prevent negative data values
            Dim high As Double = 0
            Dim min As Integer = CInt(Math.Truncate(open))
            Dim max As Integer = CInt(Math.Truncate(open)) + DataSettings.PriceRange

            For count = 0 To DataSettings.PriceSample - 1
                high = high + Rnd.Next(min, max)
            Next
            Return Math.Abs(high / DataSettings.PriceSample)
        End Function

        ''' <summary>
        ''' The mirror of the high: an open of 1000 with a range of 20 gives draws from 980 to 999,
        ''' so the low stays below the open.
        ''' </summary>
        Public Shared Function GenerateStockLow(open As Double) As Double
            'math.abs used to prevent negative data values
            Dim low As Double = 0
            Dim min As Integer = CInt(Math.Truncate(open)) - DataSettings.PriceRange
            Dim max As Integer = CInt(Math.Truncate(open))

            For count = 0 To DataSettings.PriceSample - 1
                low = low + Rnd.Next(min, max)
            Next
            Return Math.Abs(low / DataSettings.PriceSample)
        End Function

        ''' <summary>
        ''' Picks a whole number between the floor of the lower value and one less than the ceiling
        ''' of the higher value; for example, 989.6 and 1009.4 give 989 to 1009.
        ''' </summary>
        Public Shared Function GenerateStockClose(low As Double, high As Double) As Double
            'math.abs used to prevent negative data values
            Dim min As Integer = CInt(Math.Floor(Math.Min(low, high)))
            Dim max As Integer = CInt(Math.Ceiling(Math.Max(low, high)))
            Dim close As Double = Rnd.Next(min, max)
            Return Math.Abs(close)
        End Function
#End Region

#Region "Data Generation"
        ''' <summary>
        ''' Replaces the shared Data list with a new series built from the current DataSettings.
        ''' </summary>
        Public Shared Sub Generate()
            Data = GenerateData()
        End Sub

        Public Shared Property Data As List(Of DynamicDataPoint)

        ''' <summary>
        ''' Derives each field from the previous point, in order: open, high, low, close, volume,
        ''' date. Item is left for the caller to set.
        ''' </summary>
        Public Shared Function GenerateDataPoint(lastDataPoint As DynamicDataPoint) As DynamicDataPoint
            Dim open = GenerateStockOpen(lastDataPoint.Close)
            Dim high = GenerateStockHigh(open)
            Dim low = GenerateStockLow(open)
            Dim close = GenerateStockClose(low, high)
            Dim volume = GenerateStockVolume(lastDataPoint.Volume)
            Dim stockDate = lastDataPoint.Date.Add(DataSettings.DateInterval)
            Return New DynamicDataPoint With {
                .Date = stockDate,
                .Open = open,
                .Close = close,
                .High = high,
                .Low = low,
                .Volume = volume
            }
        End Function

        ''' <summary>
        ''' Continues from the last element of Data and sets Item to Data.Count, the index the point
        ''' will have once it is appended.
        ''' </summary>
        Public Shared Function GenerateDataPoint() As DynamicDataPoint
            Dim lastDataPoint = Data(Data.Count - 1)
            Dim newDataPoint = GenerateDataPoint(lastDataPoint)
            newDataPoint.Item = Data.Count
            Return newDataPoint
        End Function

        ''' <summary>
        ''' The seed point only supplies the starting close, volume and date and is not added, so
        ''' the first point is dated one interval after DateStart.
        ''' </summary>
        Public Shared Function GenerateData() As List(Of DynamicDataPoint)
            Dim collection As New List(Of DynamicDataPoint)
            Dim lastDataPoint As New DynamicDataPoint With {
                .Close = DataSettings.PriceStart,
                .Volume = DataSettings.VolumeStart,
                .Date = DataSettings.DateStart
            }
            ' Items are numbered from 0; a DataPoints value of 0 or less returns an empty list.
            For i = 0 To DataSettings.DataPoints - 1
                lastDataPoint = GenerateDataPoint(lastDataPoint)
                lastDataPoint.Item = i
                collection.Add(lastDataPoint)
            Next
            Return collection
        End Function

        ''' <summary>
        ''' Appends one point that continues the current series.
        ''' </summary>
        Public Shared Sub AppendDataPoint()
            If Data Is Nothing Then
                Data = New List(Of DynamicDataPoint)()
            End If
            Data.Add(GenerateDataPoint())
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' The defaults: 100 points, volume 2000 plus or minus 100, price 1000 plus or minus 20,
    ''' averages over 5 draws, and a 10-day step.
    ''' </summary>
    Public Class DynamicDataSettings
        Public Property DataPoints As Integer
        Public Property VolumeRange As Integer
        Public Property VolumeSample As Integer
        Public Property PriceRange As Integer
        Public Property PriceSample As Integer
        Public Property PriceStart As Double
        Public Property VolumeStart As Double
        Public Property DateInterval As TimeSpan
        Public Property DateStart As DateTime

        Public Sub New()
            Me.DataPoints = 100
            Me.VolumeStart = 2000
            Me.VolumeRange = 100
            Me.VolumeSample = 5
            Me.PriceStart = 1000
            Me.PriceRange = 20
            Me.PriceSample = 5
            Me.DateInterval = TimeSpan.FromDays(10)
            Me.DateStart = New DateTime(2010, 1, 1)
        End Sub
    End Class


    ''' <summary>
    ''' One OHLC and volume record; its property names are the member paths the charts bind to.
    ''' </summary>
    Public Class DynamicDataPoint
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Parses the date with the invariant culture, so the string is read the same way whatever
        ''' the machine's locale is.
        ''' </summary>
        Public Sub New(date__1 As String, open__2 As Double, high__3 As Double, low__4 As Double, close__5 As Double, volume__6 As Double)
            [Date] = DateTime.Parse(date__1, Globalization.CultureInfo.InvariantCulture)
            Open = open__2
            High = high__3
            Low = low__4
            Close = close__5
            Volume = volume__6
        End Sub

        Public Property Item As Integer
        Public Property Index As Double
        Public Property Open As Double
        Public Property High As Double
        Public Property Low As Double
        Public Property Close As Double
        Public Property Volume As Double
        Public Property [Date] As DateTime
    End Class

#End Region

End Class

End Namespace
