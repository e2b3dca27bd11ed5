''' <summary>
''' The main Form for the Sample Application
''' </summary>
Partial Public Class SampleForm
    Inherits Form


#Region "Properties"

    Protected StockService As Extension.Services.DataStockService

    Protected PriceChart As Infragistics.Win.DataVisualization.UltraDataChart
    Protected VolumeChart As Infragistics.Win.DataVisualization.UltraDataChart
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Instantiate a new instance of the SampleForm object
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Setup is deferred to the Load event, so the theme, panels, service and charts are built
        ' only once the form is loading, not in the constructor.
        AddHandler Me.Load, AddressOf OnFormLoaded
        AddHandler btnReset.Click, AddressOf btnReset_Click
    End Sub
#End Region


    ''' <summary>
    ''' The order matters: theme first, then InitializeForm (which wires the speed and start
    ''' handlers), then the service, and last the charts, which are built from the service's current
    ''' DataPoints and placed in the center panel.
    ''' </summary>
    Private Sub OnFormLoaded(ByVal sender As Object, ByVal e As System.EventArgs)

        'Apply a theme to the form and all controls 
        Using themeFilter = Extension.ResourceManager.GetTheme("SampleBrowser.isl", Nothing)
            ' GetTheme can yield Nothing, in which case no style is loaded and the controls keep
            ' their default look.
            If themeFilter IsNot Nothing Then
                Win.AppStyling.StyleManager.Load(themeFilter)
            End If
        End Using

        ' Initialize Form with DockArea Panels
        Me.InitializeForm()

        'Initialize service and load data
        StockService = New Extension.Services.DataStockService
        ' The handler pushes new points into PriceChart and VolumeChart, which are assigned just
        ' below, so it relies on the event not being raised before the charts exist.
        AddHandler StockService.DataStockReceived, AddressOf StockService_DataStockReceived
        ' Both charts are built from this one collection, so the initial price and volume views
        ' show the same points.
        Dim data = StockService.DataPoints

        'Initialize Chart components
        PriceChart = CreatePriceChart(data)
        VolumeChart = CreateVolumeChart(data)

        ' With AddRows, the panel adds rows as needed so the charts can sit in rows 1 and 2 of
        ' column 0, price above volume.
        Dim layout As New TableLayoutPanel With {.Dock = DockStyle.Fill, .AutoSizeMode = AutoSizeMode.GrowOnly, .GrowStyle = TableLayoutPanelGrowStyle.AddRows}
        layout.Controls.Add(PriceChart, 0, 1)
        layout.Controls.Add(VolumeChart, 0, 2)

        Me.PanelCenter.ClientArea.Controls.Add(layout)

    End Sub

    ''' <summary>
    ''' Zoom is reset on both charts together because each one zooms on its own.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.PriceChart.ResetZoom()
        Me.VolumeChart.ResetZoom()
    End Sub

    ''' <summary>
    ''' The service's current points are copied into a new DataStockList. The update methods then
    ''' turn that list into an object array for the series and the date axis.
    ''' </summary>
    Private Sub StockService_DataStockReceived(ByVal sender As Object, ByVal e As Extension.Services.DataStockReceivedEventArgs)
        Dim data As New Extension.Models.DataStockList
        data.AddRange(StockService.DataPoints)

        Me.UpdatePriceChart(data)
        Me.UpdateVolumeChart(data)
    End Sub

    ''' <summary>
    ''' Date-axis label: if the category item is a DataStockPoint, its Date is shown as
    ''' year/month/day; any other item falls back to the label info's ToString.
    ''' </summary>
    Private Function OnAxisXFormatLabel(ByVal info As Win.DataVisualization.AxisLabelInfo) As String
        Dim result As String

        Dim point As Extension.Models.DataStockPoint = TryCast(info.Item, Extension.Models.DataStockPoint)
        If point IsNot Nothing Then
            result = point.Date.ToString("yyyy/MM/dd")
        Else
            result = info.ToString()
        End If

        Return result
    End Function

    ''' <summary>
    ''' Value-axis label scaled by size, where each comma just before the decimal point divides by
    ''' 1000: 950.25 gives "950.3", 12345 gives "12.3 K", 2500000 gives "2.5 M", and 1e12 or more is
    ''' shown raw. Negative values are below 1000, so they take the first branch unscaled.
    ''' </summary>
    Private Function OnAxisYFormatLabel(ByVal info As Win.DataVisualization.AxisLabelInfo) As String
        Dim result As String

        Dim value As Double = CDbl(info.Value)

        If value < 1000 Then
            result = String.Format("{0:0.#}", value)
        ElseIf value < 1000000 Then
            result = String.Format("{0:#,0,.#} K", value)
        ElseIf value < 1000000000 Then
            result = String.Format("{0:#,0,,.#} M", value)
        ElseIf value < 1000000000000 Then
            result = String.Format("{0:#,0,,,.#} B", value)
        Else
            result = value.ToString()
        End If

        Return result
    End Function

#Region "Initialize Form and Custom controls"

    ''' <summary>
    ''' Initialize Form with Top, Right and Center custom panels
    ''' </summary>
    Public Sub InitializeForm()

        ' These handlers are wired before OnFormLoaded creates StockService, and both of them
        ' dereference it.
        AddHandler speedEditor.ValueChanged, AddressOf speedEditor_ValueChanged
        AddHandler btnStartService.Click, AddressOf btnStartService_Click

        'Set Form Title
        Me.ultraFormManager1.FormStyleSettings.Caption = My.Resources.SampleTitle

        'Load Splitter images
        FormManager.LoadImagesFor(Me, Me.SplitterTop, Me.SplitterRight, Nothing)

        'Initialize sample CodeViewer Title and Source files
        'the file path taken from reource file
        Me.sampleInfo.SampleDescription = My.Resources.SampleDescription
        ' The code viewer gets both the C# and the VB source paths from resources.
        Me.sampleInfo.CodeViewerFilePathCS = My.Resources.CS_CodeViewerFilePath
        Me.sampleInfo.CodeViewerFilePathVB = My.Resources.VB_CodeViewerFilePath
        Me.sampleInfo.SampleTitle = My.Resources.CodeViewerTitle

        Me.speedEditor.PropertyName = My.Resources.SpeedEditor_Label

    End Sub

    ''' <summary>
    ''' Initialize Chart
    ''' </summary>
    Public Function CreatePriceChart(ByVal data As Extension.Models.DataStockList) As Win.DataVisualization.UltraDataChart

        ' Width and Height are only initial values, because Dock Fill lets the layout cell set the
        ' final size.
        Dim chart As New Win.DataVisualization.UltraDataChart() With {.Width = 400, .Height = 200, .Dock = DockStyle.Fill}
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New Win.DataVisualization.SolidColorBrush() With {.Color = Color.White}

        ' The title comes from the data's CompanyName. The volume chart sets no title, only a
        ' subtitle.
        chart.Title = data.CompanyName
        chart.Subtitle = My.Resources.StockPrice
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True

        ' Clustering mode is enabled only on the price chart's date axis. The axis labels use
        ' OnAxisXFormatLabel.
        Dim crossDateAxis As New Win.DataVisualization.CategoryXAxis With {.Label = "Date", .DataSource = data, .LabelLocation = Win.DataVisualization.AxisLabelsLocation.OutsideBottom, .UseClusteringMode = True}
        AddHandler crossDateAxis.FormatLabel, AddressOf OnAxisXFormatLabel

        ' Only the left value axis gets the scaled K/M/B labels. The right-hand axis has no series
        ' bound to it and no FormatLabel handler, so its labels use the chart's default
        ' formatting.
        Dim horizontalAreaAxis1 As New Win.DataVisualization.NumericYAxis With {.LabelExtent = 50, .LabelHorizontalAlignment = Portable.Components.UI.HorizontalAlignment.Right}
        AddHandler horizontalAreaAxis1.FormatLabel, AddressOf OnAxisYFormatLabel
        Dim horizontalAreaAxis2 As New Win.DataVisualization.NumericYAxis With {.LabelExtent = 20, .LabelLocation = Win.DataVisualization.AxisLabelsLocation.OutsideRight}

        ' The area series plots each point's Open value against the date axis and the left value
        ' axis.
        Dim areaSeries1 As New Win.DataVisualization.AreaSeries With {.DataSource = data, .ValueMemberPath = "Open", .XAxis = crossDateAxis, .YAxis = horizontalAreaAxis1, .MarkerType = Win.DataVisualization.MarkerType.None, .IsHighlightingEnabled = True}

        ' The date axis must stay at index 0, because UpdatePriceChart finds it as Axes(0).
        chart.Axes.Add(crossDateAxis)
        chart.Axes.Add(horizontalAreaAxis1)
        chart.Axes.Add(horizontalAreaAxis2)

        chart.Series.Add(areaSeries1)

        Return chart
    End Function

    ''' <summary>
    ''' Initialize Chart
    ''' </summary>
    Public Function CreateVolumeChart(ByVal data As Extension.Models.DataStockList) As Win.DataVisualization.UltraDataChart

        Dim chart As New Win.DataVisualization.UltraDataChart()
        chart.BackColor = Color.White
        chart.PlotAreaBackground = New Win.DataVisualization.SolidColorBrush() With {.Color = Color.White}

        chart.Dock = DockStyle.Fill

        chart.Width = 400
        chart.Height = 200

        ' A 20-pixel right padding is set here; the price chart sets no padding.
        chart.Padding = New Padding(0, 0, 20, 0)

        chart.Subtitle = My.Resources.StockVolume
        chart.VerticalZoomable = True
        chart.HorizontalZoomable = True


        Dim crossDateAxis As New Win.DataVisualization.CategoryXAxis With {.Label = "Date", .DataSource = data, .LabelLocation = Win.DataVisualization.AxisLabelsLocation.OutsideBottom}
        AddHandler crossDateAxis.FormatLabel, AddressOf OnAxisXFormatLabel

        Dim horizontalLineAxis As New Win.DataVisualization.NumericYAxis With {.LabelExtent = 50, .LabelHorizontalAlignment = Portable.Components.UI.HorizontalAlignment.Right}
        AddHandler horizontalLineAxis.FormatLabel, AddressOf OnAxisYFormatLabel

        Dim horizontalLineAxis2 As New Win.DataVisualization.NumericYAxis With {.LabelExtent = 20, .LabelLocation = Win.DataVisualization.AxisLabelsLocation.OutsideRight}

        ' This is a column series despite its variable name. It plots Volume, and its entry
        ' transition is turned off.
        Dim lineSeries1 As New Win.DataVisualization.ColumnSeries With {.DataSource = data, .ValueMemberPath = "Volume", .XAxis = crossDateAxis, .YAxis = horizontalLineAxis, .IsHighlightingEnabled = True, .IsTransitionInEnabled = False}

        ' The same order as in the price chart is kept, so UpdateVolumeChart can read the date
        ' axis from Axes(0).
        chart.Axes.Add(crossDateAxis)
        chart.Axes.Add(horizontalLineAxis)
        chart.Axes.Add(horizontalLineAxis2)

        chart.Series.Add(lineSeries1)

        Return chart
    End Function

    Private Sub UpdatePriceChart(ByVal data As IEnumerable)

        ' Object or String arrays are reused as Object() through array covariance. Any other
        ' enumerable, such as the DataStockList passed in, is copied into a new object array.
        Dim items = If(TypeOf data Is Object() OrElse TypeOf data Is String(), DirectCast(data, Object()), data.Cast(Of Object).ToArray())

        'Update Series datasource
        Dim series As Win.DataVisualization.Series = PriceChart.Series.FirstOrDefault()
        If series IsNot Nothing Then
            ' Only the first series is rebound. RenderSeries(False) redraws it with the new array.
            series.DataSource = items
            series.RenderSeries(False)
        End If

        'Update Axis datasource
        Dim crossDateAxis As Win.DataVisualization.CategoryXAxis = TryCast(PriceChart.Axes(0), Win.DataVisualization.CategoryXAxis)
        If crossDateAxis IsNot Nothing Then
            crossDateAxis.DataSource = items
            crossDateAxis.RenderAxis()
        End If

    End Sub

    Private Sub UpdateVolumeChart(ByVal data As IEnumerable)

        ' The same conversion as in UpdatePriceChart, applied to the volume data.
        Dim items = If(TypeOf data Is Object() OrElse TypeOf data Is String(), DirectCast(data, Object()), data.Cast(Of Object).ToArray())

        'Update Series datasource
        Dim series As Win.DataVisualization.Series = VolumeChart.Series.FirstOrDefault()
        If series IsNot Nothing Then
            series.DataSource = items
            series.RenderSeries(False)
        End If

        'Update Axis datasource
        Dim crossDateAxis As Win.DataVisualization.CategoryXAxis = TryCast(VolumeChart.Axes(0), Win.DataVisualization.CategoryXAxis)
        If crossDateAxis IsNot Nothing Then
            crossDateAxis.DataSource = items
            crossDateAxis.RenderAxis()
        End If

    End Sub

    ''' <summary>
    ''' The editor's value is read as milliseconds, so 500 sets an update interval of half a second.
    ''' CDbl throws if the value cannot be converted.
    ''' </summary>
    Private Sub speedEditor_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim value As Double = CDbl(speedEditor.PropertyValue)
        Me.StockService.UpdateInterval = TimeSpan.FromMilliseconds(value)
    End Sub

    ''' <summary>
    ''' One button toggles the service, calling Start when IsEnabled is false and Stop otherwise.
    ''' </summary>
    Private Sub btnStartService_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.StockService.IsEnabled Then
            Me.StockService.Start()
        Else
            Me.StockService.Stop()

        End If

    End Sub

#End Region

End Class
