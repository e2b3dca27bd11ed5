' Tests the dynamic-data sample, in which a stock service and a point generator feed a price chart
' and a volume chart. xUnit builds a new instance of this class for each test, so each test gets
' its own shown form, and Dispose closes it. Private fields such as the charts and the service are
' read by reflection. The private Y label formatter is invoked the same way. The generator is also
' tested on its own, outside the form.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Extension.Services
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests
    Implements IDisposable

    Private ReadOnly form As New SampleForm()

    Public Sub New()
        form.Show()
        ' DoEvents lets the load code and first layout finish before a test touches the form.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Reads an instance field of the form by name, whether public or not. An unknown name makes
    ''' GetField return Nothing, and the call then fails at GetValue.
    ''' </summary>
    Private Function Field(Of T)(ByVal name As String) As T
        Return DirectCast(GetType(SampleForm).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(form), T)
    End Function

    Private ReadOnly Property PriceChart As UltraDataChart
        Get
            Return Field(Of UltraDataChart)("PriceChart")
        End Get
    End Property

    Private ReadOnly Property VolumeChart As UltraDataChart
        Get
            Return Field(Of UltraDataChart)("VolumeChart")
        End Get
    End Property

    ''' <summary>
    ''' Copies any enumerable data source into an object array, so sources of different collection
    ''' types can be compared item by item.
    ''' </summary>
    Private Shared Function Items(ByVal source As Object) As Object()
        Return DirectCast(source, IEnumerable).Cast(Of Object)().ToArray()
    End Function

    <Fact>
    Public Sub Load_BindsBothChartsToTheServicesStockData()
        ' At load, the trackbar, the label and the price chart title echo the service's point
        ' count and company name. Both charts are bound to that same list instance.
        Dim data As DataStockList = Field(Of DataStockService)("StockService").DataPoints
        Assert.Equal(data.Count, Find(Of UltraTrackBar)("utbDataPoints").Value)
        Assert.Equal("Data Points: " & data.Count, Find(Of UltraLabel)("lblDataPoints").Text)
        Assert.Equal(data.CompanyName, PriceChart.Title)
        Dim price = DirectCast(PriceChart.Series.Single(), FinancialPriceSeries)
        Assert.Same(data, price.DataSource)
        Dim volume = DirectCast(VolumeChart.Series.Single(), ColumnSeries)
        Assert.Equal("Volume", volume.ValueMemberPath)
        Assert.Same(data, DirectCast(VolumeChart.Axes(0), CategoryXAxis).DataSource)
    End Sub

    <Fact>
    Public Sub BindButton_GeneratesDataFromTheSliders_IntoBothCharts()
        ' The bind button reads the sliders when it is clicked, so they are set before the click.
        Find(Of UltraTrackBar)("utbDataPoints").Value = 50
        Find(Of UltraTrackBar)("utbPriceChartStart").Value = 2000
        Find(Of UltraButton)("btnBind").PerformClick()

        Dim prices As Object() = Items(PriceChart.Series.Single().DataSource)
        Assert.Equal(50, prices.Length)
        ' The price series, the price X axis and the volume series all hold the same 50 generated
        ' points, in the same order.
        Assert.Equal(prices, Items(DirectCast(PriceChart.Axes(0), CategoryXAxis).DataSource))
        Assert.Equal(prices, Items(VolumeChart.Series.Single().DataSource))
        Dim first = DirectCast(prices(0), SampleForm.DynamicDataPoint)
        Assert.Equal(2000.0, first.Open)
        ' The first generated point opens at the start price taken from the slider.
        Assert.Equal(New DateTime(2010, 1, 11), first.Date)
    End Sub

    <Fact>
    Public Sub ResetButton_ShowsTheWholeOfBothChartsAgain()
        ' Both charts are zoomed in first, so the reset has something to undo. A scale of 1.0
        ' shows the whole range.
        PriceChart.WindowScaleHorizontal = 0.25
        VolumeChart.WindowScaleVertical = 0.5
        Find(Of UltraButton)("btnReset").PerformClick()
        Assert.Equal(1.0, PriceChart.WindowScaleHorizontal)
        Assert.Equal(1.0, VolumeChart.WindowScaleVertical)
    End Sub

    <Fact>
    Public Sub Sliders_ShowTheirValuesInTheirLabels()
        Find(Of UltraTrackBar)("utbPriceChartStart").Value = 1500
        Find(Of UltraTrackBar)("utbPriceChartRange").Value = 40
        Find(Of UltraTrackBar)("utbVolumeChartStart").Value = 3000
        Find(Of UltraTrackBar)("utbVolumeChartRange").Value = 60
        Assert.Equal("Start: 1500", Find(Of UltraLabel)("lblPriceChartStart").Text)
        Assert.Equal("Range: 40", Find(Of UltraLabel)("lblPriceChartRange").Text)
        Assert.Equal("Start: 3000", Find(Of UltraLabel)("lblVolumeChartStart").Text)
        Assert.Equal("Range: 60", Find(Of UltraLabel)("lblVolumeChartRange").Text)
    End Sub

    <Fact>
    Public Sub ServiceUpdate_RebindsBothChartsToACopyOfItsPoints()
        Dim service = Field(Of DataStockService)("StockService")
        service.Update()
        Dim prices As Object() = Items(PriceChart.Series.Single().DataSource)
        Assert.Equal(service.DataPoints.Cast(Of Object)(), prices)
        ' After Update the charts hold a copy of the service's points: the items are equal, but
        ' the list is not the service's own list.
        Assert.NotSame(service.DataPoints, PriceChart.Series.Single().DataSource)
        Assert.Equal(prices, Items(VolumeChart.Series.Single().DataSource))
    End Sub

    <Theory>
    <InlineData(999.0, "999")>
    <InlineData(15300.0, "15.3 K")>
    <InlineData(2500000.0, "2.5 M")>
    <InlineData(3000000000.0, "3 B")>
    Public Sub YAxisLabels_ShortenLargeValuesWithASuffix(ByVal value As Double, ByVal expected As String)
        ' The formatter gets a label info that carries only a value. For example, 15300 becomes
        ' "15.3 K", while 999 stays without a suffix.
        Dim format = GetType(SampleForm).GetMethod("OnAxisYFormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic)
        Assert.Equal(expected, format.Invoke(form, New Object() {New AxisLabelInfo() With {.Value = value}}))
    End Sub

    <Fact>
    Public Sub Generator_KeepsEachDayWithinTheRangeAroundItsOpen()
        Dim data As New SampleForm.DynamicDataCollection()
        ' Settings of 200 points, a start price of 1000 and a range of 20 bound every check below.
        data.DataSettings = New SampleForm.DynamicDataSettings() With {.DataPoints = 200, .PriceStart = 1000, .PriceRange = 20}
        data.Generate()
        Assert.Equal(200, data.Count)
        For i As Integer = 0 To data.Count - 1
            Dim p = data(i)
            ' High lies at most 20 above the open, and low at most 20 below it.
            Assert.InRange(p.High, p.Open, p.Open + 20)
            Assert.InRange(p.Low, p.Open - 20, p.Open)
            ' The close is allowed from the floor of low to the ceiling of high, a span one whole
            ' number wider on each side than low to high.
            Assert.InRange(p.Close, Math.Floor(p.Low), Math.Ceiling(p.High))
            If i > 0 Then
                ' The days form a chain: each point opens at the previous close and is dated ten
                ' days later.
                Assert.Equal(data(i - 1).Close, p.Open)
                Assert.Equal(data(i - 1).Date.AddDays(10), p.Date)
            End If
        Next
    End Sub
End Class
