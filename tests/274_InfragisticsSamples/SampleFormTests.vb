' Tests the data chart sample through its series type combo. Chart looks up the one UltraDataChart
' in PanelCenter's client area afresh on each call, because choosing bars puts a different chart
' there. Choose selects a combo item by its DataValue. Run shows a new form, hands over the combo,
' and closes the form afterwards. The tests cover the default column series, the line-like and
' range types, the switch to and from the bar chart, the transition trackbar, reset zoom and the
' axis label format.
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
        ' Single: the panel must show exactly one data chart at any time.
        Return Find(Of UltraPanel)(form, "PanelCenter").ClientArea.Controls.OfType(Of UltraDataChart)().Single()
    End Function

    Private Shared Sub Choose(combo As UltraComboEditor, name As String)
        ' FindIndex gives -1 when no item's DataValue matches the name.
        combo.SelectedIndex = combo.Items.Cast(Of Infragistics.Win.ValueListItem)().ToList().FindIndex(Function(i) CStr(i.DataValue) = name)
    End Sub

    Private Shared Sub Run(test As Action(Of SampleForm, UltraComboEditor))
        Dim form As New SampleForm()
        Try
            form.Show()
            test(form, Find(Of UltraComboEditor)(form, "cmbSeriesTypes"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_ShowsFiveColumnSeries_OfTheEnergySources()
        Run(Sub(form, combo)
                ' Eleven series types are offered, and the column series is chosen at load.
                Assert.Equal(11, combo.Items.Count)
                Assert.Equal("ColumnSeries", combo.SelectedItem.DataValue)
                Dim series = Chart(form).Series.Cast(Of ColumnSeries)().ToList()
                ' One series per energy source, in this order, each bound by its ValueMemberPath.
                Assert.Equal(New String() {"Coal", "Hydro", "Nuclear", "Gas", "Oil"}, series.Select(Function(s) s.ValueMemberPath).ToArray())
                Assert.IsType(Of EnergyProductionDataSample)(series(0).DataSource)
                Assert.Equal(3, Chart(form).Axes.Count)
                ' The label shows the trackbar's starting value.
                Assert.Equal("Transition Duration = 50", Find(Of UltraLabel)(form, "lblTransitionDuration").Text)
            End Sub)
    End Sub

    <Theory>
    <InlineData("AreaSeries", GetType(AreaSeries))>
    <InlineData("LineSeries", GetType(LineSeries))>
    <InlineData("PointSeries", GetType(PointSeries))>
    <InlineData("SplineAreaSeries", GetType(SplineAreaSeries))>
    <InlineData("SplineSeries", GetType(SplineSeries))>
    <InlineData("StepAreaSeries", GetType(StepAreaSeries))>
    <InlineData("WaterfallSeries", GetType(WaterfallSeries))>
    Public Sub ChoosingASeriesType_LoadsOneSeriesPerSource(name As String, seriesType As Type)
        Run(Sub(form, combo)
                Dim before = Chart(form)
                Choose(combo, name)
                ' These types reuse the same chart control and only replace its series.
                Assert.Same(before, Chart(form))
                Assert.Equal(5, Chart(form).Series.Count)
                Assert.All(Chart(form).Series, Sub(s) Assert.IsType(seriesType, s))
                ' Declared As Object so the property is read late-bound on whichever series type
                ' was created.
                Dim last As Object = Chart(form).Series(4)
                Assert.Equal("Oil", last.ValueMemberPath)
                Dim first As Object = Chart(form).Series(0)
                ' Axes(1) is the numeric axis the series are plotted against.
                Assert.Same(Chart(form).Axes(1), first.YAxis)
            End Sub)
    End Sub

    <Theory>
    <InlineData("RangeAreaSeries", GetType(RangeAreaSeries))>
    <InlineData("RangeColumnSeries", GetType(RangeColumnSeries))>
    Public Sub ChoosingARangeType_DrawsTwoBands(name As String, seriesType As Type)
        Run(Sub(form, combo)
                Choose(combo, name)
                ' A range type draws two series, each spanning from the Coal column up to the Oil
                ' column.
                Assert.Equal(2, Chart(form).Series.Count)
                Assert.All(Chart(form).Series, Sub(s) Assert.IsType(seriesType, s))
                Dim first As Object = Chart(form).Series(0)
                Assert.Equal("Coal", first.LowMemberPath)
                Assert.Equal("Oil", first.HighMemberPath)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingBarSeries_ShowsTheBarChart_AndAnotherTypeBringsTheDataChartBack()
        Run(Sub(form, combo)
                Dim dataChart = Chart(form)
                Choose(combo, "BarSeries")
                Dim bars = Chart(form)
                ' Bars need a different chart control, which takes the first chart's place in the
                ' panel.
                Assert.NotSame(dataChart, bars)
                Assert.Equal(5, bars.Series.OfType(Of BarSeries)().Count())
                ' Bars run horizontally, so the second axis holds the categories.
                Assert.IsType(Of CategoryYAxis)(bars.Axes(1))
                Choose(combo, "LineSeries")
                ' Leaving bars brings back the original chart instance, not a new one.
                Assert.Same(dataChart, Chart(form))
            End Sub)
    End Sub

    <Fact>
    Public Sub TransitionDurationTrackBar_SetsTheChartAndTheLabel()
        Run(Sub(form, combo)
                Find(Of UltraTrackBar)(form, "utbTransitionDuration").Value = 700
                Assert.Equal(700, Chart(form).HighlightingTransitionDuration)
                Assert.Equal("Transition Duration = 700", Find(Of UltraLabel)(form, "lblTransitionDuration").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetZoom_ShowsTheWholePlotOfBothCharts()
        Run(Sub(form, combo)
                Dim dataChart = Chart(form)
                Choose(combo, "BarSeries")
                ' The first chart is no longer shown but is still kept, and reset zoom must
                ' restore it as well as the bar chart.
                dataChart.WindowScaleHorizontal = 0.25
                Chart(form).WindowScaleVertical = 0.5
                Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
                Assert.Equal(1.0, dataChart.WindowScaleHorizontal)
                Assert.Equal(1.0, Chart(form).WindowScaleVertical)
            End Sub)
    End Sub

    <Fact>
    Public Sub EnergyLabels_ReadInWholeTWh()
        Run(Sub(form, combo)
                Dim format = GetType(SampleForm).GetMethod("OnAxisYFormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic)
                ' Values are rounded to whole TWh, not cut off: 1234.6 reads "1235 TWh".
                Assert.Equal("1235 TWh", format.Invoke(form, New Object() {New AxisLabelInfo() With {.Value = 1234.6}}))
            End Sub)
    End Sub

End Class
