' Opens the stock chart sample and checks its data chart: its three axes, the price and volume
' series, the label formatting and the controls beside the chart. Controls are located by name
' with Single, so a name that is missing or used twice fails the test. Axis labels are checked by
' calling each axis's stored formatting delegate directly, without drawing the chart.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Chart(form As Form) As UltraDataChart
        ' The chart is inside the client area of the center panel, not directly in the form's
        ' Controls.
        Return Find(Of UltraPanel)(form, "PanelCenter").ClientArea.Controls.OfType(Of UltraDataChart)().Single()
    End Function

    ''' <summary>
    ''' Reads the non-public FormatLabel delegate from the axis and calls it with the given info,
    ''' returning the text the axis would show for it.
    ''' </summary>
    Private Shared Function Label(axis As Axis, info As AxisLabelInfo) As String
        Dim handler = DirectCast(GetType(Axis).GetField("FormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(axis), AxisFormatLabelHandler)
        Return handler(info)
    End Function

    <Fact>
    Public Sub Load_PlotsPriceAndVolume_WithFormattedAxisLabels()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim c = Chart(form)
            Assert.Equal(3, c.Axes.Count)
            Assert.IsType(Of FinancialPriceSeries)(c.Series(0))
            ' The second series is drawn against the third axis, apart from the price axis.
            Assert.Same(c.Axes(2), DirectCast(c.Series(1), LineSeries).YAxis)
            Dim point As New DataStockPoint() With {.Date = New DateTime(2020, 3, 1)}
            ' The date axis formats the item's Date with "MMM yyyy", and the price axis formats
            ' the value as currency with no decimals.
            Assert.Equal(point.Date.ToString("MMM yyyy"), Label(c.Axes(0), New AxisLabelInfo() With {.Item = point}))
            Assert.Equal(String.Format("{0:c0}", 1234.0), Label(c.Axes(1), New AxisLabelInfo() With {.Value = 1234}))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PriceCheckBoxes_RemoveAndAddPriceSeries_AndSetItsTrendLine()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim c = Chart(form)
            Dim price = Find(Of UltraCheckEditor)(form, "chkPriceChart")
            Dim trend = Find(Of UltraCheckEditor)(form, "chkPriceTrendline")
            price.Checked = False
            ' IsFinancial singles out the price series, so unchecking the box leaves no financial
            ' series.
            Assert.False(c.Series.Any(Function(s) s.IsFinancial))
            ' The price trend-line check box is disabled while no price series is on the chart.
            Assert.False(trend.Enabled)
            price.Checked = True
            ' Single requires re-checking to add exactly one price series. It is fetched again
            ' because the earlier instance was removed.
            Dim series = c.Series.OfType(Of FinancialPriceSeries)().Single()
            Assert.True(trend.Enabled)
            trend.Checked = True
            Assert.Equal(TrendLineType.CubicFit, series.TrendLineType)
            trend.Checked = False
            Assert.Equal(TrendLineType.None, series.TrendLineType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub VolumeCheckBoxes_RemoveAndAddVolumeSeries_AndSetItsTrendLine()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim c = Chart(form)
            Dim volume = Find(Of UltraCheckEditor)(form, "chkVolumeChart")
            Dim trend = Find(Of UltraCheckEditor)(form, "chkVolumeTrendline")
            volume.Checked = False
            ' IsCategory singles out the volume series, so unchecking the box leaves none of that
            ' kind.
            Assert.False(c.Series.Any(Function(s) s.IsCategory))
            volume.Checked = True
            Dim series = c.Series.OfType(Of LineSeries)().Single()
            Assert.Equal("Volume", series.ValueMemberPath)
            trend.Checked = True
            Assert.Equal(TrendLineType.CubicFit, series.TrendLineType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetZoom_ShowsWholePlot()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim c = Chart(form)
            ' A horizontal window scale of 0.3 is a zoomed-in view, and a scale of 1.0 shows the
            ' whole width again.
            c.WindowScaleHorizontal = 0.3
            Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
            Assert.Equal(1.0, c.WindowScaleHorizontal)
        Finally
            form.Close()
        End Try
    End Sub

End Class
