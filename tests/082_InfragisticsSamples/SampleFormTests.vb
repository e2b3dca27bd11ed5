' Tests SampleForm through a nested subclass that exposes its protected stock service and charts,
' then tests DataStockService on its own. The form tests check that loading binds both charts to
' the service's points and that the buttons and speed editor reach the service and the zoom. They
' also check that an update gives both charts arrays ending in the new point. The service tests
' check the rolling window Update keeps and the lower bound on the interval.
Imports Infragistics.Extension
Imports Infragistics.Extension.Models
Imports Infragistics.Extension.Services
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Xunit

Public Class SampleFormTests

    ' Opens the form's protected service and charts to the tests.
    Private Class TestForm
        Inherits Infragistics.Samples.SampleForm

        Public ReadOnly Property Service As DataStockService
            Get
                ' Exposing the protected members lets Assert.Same compare the exact instances the
                ' form uses.
                Return StockService
            End Get
        End Property

        Public ReadOnly Property Price As UltraDataChart
            Get
                Return PriceChart
            End Get
        End Property

        Public ReadOnly Property Volume As UltraDataChart
            Get
                Return VolumeChart
            End Get
        End Property
    End Class

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_ShowsPriceAndVolumeChartsOfTheServicesPoints()
        Using form As New TestForm()
            form.Show()
            Dim points = form.Service.DataPoints
            Assert.Equal(DataStockService.DefaultDataPoints, points.Count)
            Assert.Equal(points.CompanyName, form.Price.Title)
            Assert.Same(points, form.Price.Series(0).DataSource)
            Assert.Equal("Volume", DirectCast(form.Volume.Series(0), ColumnSeries).ValueMemberPath)
            Dim center = form.Controls.Find("PanelCenter", True).Single()
            Assert.True(center.Contains(form.Price))
            Assert.True(center.Contains(form.Volume))
        End Using
    End Sub

    <Fact>
    Public Sub StartButton_TogglesTheService()
        Using form As New TestForm()
            form.Show()
            Dim button = Find(Of Button)(form, "btnStartService")
            button.PerformClick()
            Assert.True(form.Service.IsEnabled)
            button.PerformClick()
            Assert.False(form.Service.IsEnabled)
        End Using
    End Sub

    <Fact>
    Public Sub SpeedEditor_SetsTheUpdateInterval()
        Using form As New TestForm()
            form.Show()
            Find(Of PropertyNumericEditor)(form, "speedEditor").PropertyValue = 250
            Assert.Equal(TimeSpan.FromMilliseconds(250), form.Service.UpdateInterval)
        End Using
    End Sub

    <Fact>
    Public Sub ReceivedPoint_GivesBothChartsTheNewPoints()
        Using form As New TestForm()
            form.Show()
            ' Update is called directly, and the assertions after it rely on the form having
            ' handled the received point before Update returns.
            Dim point = form.Service.Update()
            Dim priceItems = DirectCast(form.Price.Series(0).DataSource, Object())
            Assert.Same(point, priceItems.Last())
            Assert.Equal(DataStockService.DefaultDataPoints, priceItems.Length)
            ' The category axis must share the very array given to the price series.
            Assert.Same(priceItems, DirectCast(form.Price.Axes(0), CategoryXAxis).DataSource)
            Assert.Same(point, DirectCast(form.Volume.Series(0).DataSource, Object()).Last())
        End Using
    End Sub

    <Fact>
    Public Sub ResetZoomButton_ShowsBothWholeCharts()
        Using form As New TestForm()
            form.Show()
            ' Each chart is zoomed on a different axis, so the reset must restore both scales to
            ' 1.
            form.Price.WindowScaleHorizontal = 0.5
            form.Volume.WindowScaleVertical = 0.25
            Find(Of Button)(form, "btnReset").PerformClick()
            Assert.Equal(1.0, form.Price.WindowScaleHorizontal)
            Assert.Equal(1.0, form.Volume.WindowScaleVertical)
        End Using
    End Sub

End Class

Public Class DataStockServiceTests

    <Fact>
    Public Sub Update_AppendsTheNextDay_OpeningAtTheLastClose_AndDropsTheOldest()
        ' With a window of 10 points, indexes 0 and 9 hold the oldest and newest points before the
        ' update.
        Dim service As New DataStockService(10)
        Dim first = service.DataPoints(0)
        Dim last = service.DataPoints(9)
        Dim received As DataStockPoint = Nothing
        AddHandler service.DataStockReceived, Sub(s, e) received = e.Point
        Dim point = service.Update()
        Assert.Same(point, received)
        Assert.Equal(10, service.DataPoints.Count)
        Assert.DoesNotContain(first, service.DataPoints)
        Assert.Equal(last.Date.AddDays(1), point.Date)
        Assert.Equal(last.Close, point.Open)
        ' High must be at least the larger of open and close, and low must lie between zero and
        ' the smaller.
        Assert.InRange(point.High, Math.Max(point.Open, point.Close), Double.MaxValue)
        Assert.InRange(point.Low, 0, Math.Min(point.Open, point.Close))
    End Sub

    <Fact>
    Public Sub UpdateInterval_IsAtLeastOneMillisecond()
        Dim service As New DataStockService()
        ' Zero is raised to one millisecond rather than stored.
        service.UpdateInterval = TimeSpan.Zero
        Assert.Equal(TimeSpan.FromMilliseconds(1), service.UpdateInterval)
    End Sub

End Class
