' Tests the two-chart stock price sample through TestForm, a subclass that exposes the protected
' charts and data service. Each test shows a fresh form, works its sliders, reset button or
' service, and then checks the charts' Y axes, zoom, bindings and value labels. The first chart's
' Y axis range and interval follow the sliders, while the second chart keeps its own. Label
' formatting is checked by invoking each axis's private FormatLabel delegate directly.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Extension.Services
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    ' Opens the form's protected charts and service to the tests.
    Private Class TestForm
        Inherits Infragistics.Samples.SampleForm

        Public ReadOnly Property Chart1 As UltraDataChart
            Get
                Return PriceChart1
            End Get
        End Property

        Public ReadOnly Property Chart2 As UltraDataChart
            Get
                Return PriceChart2
            End Get
        End Property

        Public ReadOnly Property Service As DataStockService
            Get
                Return StockService
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Searches the whole control tree; Single throws when a name matches no control or more than
    ''' one, so a renamed control fails the test at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ' The chart asks its axis for each label's text through FormatLabel.
    Private Shared Function LabelText(axis As Axis, info As AxisLabelInfo) As String
        ' The delegate is read from a non-public instance field, so the test calls exactly the
        ' handler the form assigned to that axis.
        Dim handler = DirectCast(GetType(Axis).GetField("FormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(axis), AxisFormatLabelHandler)
        Return handler(info)
    End Function

    <Fact>
    Public Sub Load_ShowsTwoPriceChartsOfTheServicesPoints()
        ' Using disposes of the form at the end of each test, even when an assertion fails.
        Using form As New TestForm()
            form.Show()
            Dim table = Find(Of TableLayoutPanel)(form, "tableLayoutPanel1")
            ' GetControlFromPosition takes the column and then the row, so the two charts are
            ' stacked in column 0, rows 0 and 1.
            Assert.Same(form.Chart1, table.GetControlFromPosition(0, 0))
            Assert.Same(form.Chart2, table.GetControlFromPosition(0, 1))
            Assert.Equal(DataStockService.DefaultCompanyName, form.Chart1.Title)
            Assert.Equal("Specific Range Axis", form.Chart1.Subtitle)
            Assert.Equal("Auto Range Axis", form.Chart2.Subtitle)
            ' The second chart is bound directly to the service's point collection; the first
            ' chart is rebound separately, as the received-point test shows.
            Assert.Same(form.Service.DataPoints, form.Chart2.Series(0).DataSource)
            ' In both charts Axes(1) is the numeric Y axis and Axes(0) is the category X axis.
            Assert.IsType(Of NumericYAxis)(form.Chart1.Axes(1))
            ' The labels start out describing the first chart's initial settings: a minimum of 900
            ' and an interval of 55.
            Assert.Equal("Y Axis Minimum: 900", Find(Of UltraLabel)(form, "lblRangeMin").Text)
            Assert.Equal("Y Axis Interval: 55", Find(Of UltraLabel)(form, "lblYAxisInterval").Text)
        End Using
    End Sub

    <Fact>
    Public Sub RangeSliders_SetTheFirstChartsYAxisRange()
        Using form As New TestForm()
            form.Show()
            Dim yAxis = DirectCast(form.Chart1.Axes(1), NumericYAxis)
            ' Slider values map one to one onto the axis, so 850 becomes a MinimumValue of 850.0.
            Find(Of UltraTrackBar)(form, "utbRangeMin").Value = 850
            Assert.Equal(850.0, yAxis.MinimumValue)
            Assert.Equal("Y Axis Minimum: 850", Find(Of UltraLabel)(form, "lblRangeMin").Text)
            Find(Of UltraTrackBar)(form, "utbRangeMax").Value = 1050
            Assert.Equal(1050.0, yAxis.MaximumValue)
            Assert.Equal("Y Axis Maximum: 1050", Find(Of UltraLabel)(form, "lblRangeMax").Text)
            ' The second chart keeps its own range.
            Assert.Equal(0.0, DirectCast(form.Chart2.Axes(1), NumericYAxis).MinimumValue)
        End Using
    End Sub

    <Fact>
    Public Sub IntervalSlider_SetsTheFirstChartsYAxisInterval()
        Using form As New TestForm()
            form.Show()
            Find(Of UltraTrackBar)(form, "utbYAxisInterval").Value = 40
            Assert.Equal(40.0, DirectCast(form.Chart1.Axes(1), NumericYAxis).Interval)
            Assert.Equal("Y Axis Interval: 40", Find(Of UltraLabel)(form, "lblYAxisInterval").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetZoom_ShowsBothWholeChartsAgain()
        Using form As New TestForm()
            form.Show()
            ' Each chart is zoomed along a different direction, so the one button must reset both
            ' charts.
            form.Chart1.WindowScaleHorizontal = 0.5
            form.Chart2.WindowScaleVertical = 0.25
            Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
            Assert.Equal(1.0, form.Chart1.WindowScaleHorizontal)
            Assert.Equal(1.0, form.Chart2.WindowScaleVertical)
        End Using
    End Sub

    <Fact>
    Public Sub AReceivedPoint_RebindsTheFirstChartToACopyOfThePoints()
        Using form As New TestForm()
            form.Show()
            ' The point returned by Update must end up last in the array the first chart is
            ' rebound to, and that array must hold as many items as the service does.
            Dim point = form.Service.Update()
            ' The cast to Object() shows that the series now holds an array rather than the
            ' service's collection, and the X axis must share that same array.
            Dim data = DirectCast(form.Chart1.Series(0).DataSource, Object())
            Assert.Equal(form.Service.DataPoints.Count, data.Length)
            Assert.Same(point, data(data.Length - 1))
            Assert.Same(data, DirectCast(form.Chart1.Axes(0), CategoryXAxis).DataSource)
            Assert.Same(form.Service.DataPoints, form.Chart2.Series(0).DataSource)
        End Using
    End Sub

    <Fact>
    Public Sub AxisLabels_ShowThePointsDate_AndPricesToOneDecimal()
        Using form As New TestForm()
            form.Show()
            Dim point As New DataStockPoint() With {.Date = New DateTime(2020, 3, 7)}
            ' An item that is a DataStockPoint is labelled by its Date as MM/dd/yyyy; any other
            ' item falls back to the label info's own ToString.
            Assert.Equal(point.Date.ToString("MM/dd/yyyy"), LabelText(form.Chart1.Axes(0), New AxisLabelInfo() With {.Item = point}))
            Dim other As New AxisLabelInfo() With {.Item = "x"}
            Assert.Equal(other.ToString(), LabelText(form.Chart1.Axes(0), other))
            ' Y labels show at most one decimal: 912.34 shows as 912.3, and 900 shows as 900 with
            ' no trailing .0.
            Assert.Equal("912.3", LabelText(form.Chart1.Axes(1), New AxisLabelInfo() With {.Value = 912.34}))
            Assert.Equal("900", LabelText(form.Chart1.Axes(1), New AxisLabelInfo() With {.Value = 900}))
        End Using
    End Sub

End Class
