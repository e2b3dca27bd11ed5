' Checks a chart sample in which a series-type combo rebuilds the chart with another stacked
' series over the same five energy sources. Chart finds the single UltraDataChart in the center
' panel's client area, so each call sees the chart that is there now. Run shows the form and hands
' the test both the form and the combo. The tests cover the starting bars, the types that swap in
' a new chart with countries on X, Stacked100 bars, the label formatter and zoom reset.
Imports System.Reflection
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Chart(form As Form) As UltraDataChart
        ' Single fails if an old chart stays beside a new one.
        Return Find(Of UltraPanel)(form, "PanelCenter").ClientArea.Controls.OfType(Of UltraDataChart)().Single()
    End Function

    Private Shared Sub Run(test As Action(Of SamplesForm, UltraComboEditor))
        Dim form As New SamplesForm()
        Try
            form.Show()
            test(form, Find(Of UltraComboEditor)(form, "cmbSeriesTypes"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_ShowsStackedBars_OfTheFiveSources_WithCountriesOnY()
        Run(Sub(form, combo)
                ' Of the twelve items, the theory covers indexes 1–5 and 7–11. Indexes 0 (the
                ' starting bars) and 6 (Stacked100 bars) are tested separately.
                Assert.Equal(12, combo.Items.Count)
                Dim series = Assert.IsType(Of StackedBarSeries)(Chart(form).Series.Single())
                ' The fragment order is part of the check: Coal, Hydro, Nuclear, Gas, Oil.
                Assert.Equal(New String() {"Coal", "Hydro", "Nuclear", "Gas", "Oil"}, series.Series.Select(Function(f) f.ValueMemberPath).ToArray())
                Assert.IsType(Of EnergyProductionDataSample)(series.DataSource)
                Assert.Equal("Country", series.YAxis.Label)
                Assert.Equal(AxisLabelsLocation.OutsideLeft, series.YAxis.LabelLocation)
                Assert.Equal("Energy Production by Country", Chart(form).Title)
            End Sub)
    End Sub

    <Theory>
    <InlineData(1, GetType(StackedAreaSeries))>
    <InlineData(2, GetType(StackedColumnSeries))>
    <InlineData(3, GetType(StackedLineSeries))>
    <InlineData(4, GetType(StackedSplineSeries))>
    <InlineData(5, GetType(StackedSplineAreaSeries))>
    <InlineData(7, GetType(Stacked100AreaSeries))>
    <InlineData(8, GetType(Stacked100ColumnSeries))>
    <InlineData(9, GetType(Stacked100LineSeries))>
    <InlineData(10, GetType(Stacked100SplineSeries))>
    <InlineData(11, GetType(Stacked100SplineAreaSeries))>
    Public Sub ChoosingAColumnLikeType_ReplacesTheChart_WithCountriesOnX(index As Integer, seriesType As Type)
        Run(Sub(form, combo)
                Dim before = Chart(form)
                ' Changing the index must replace the chart control itself, which the NotSame
                ' check against before confirms.
                combo.SelectedIndex = index
                Dim series = DirectCast(Chart(form).Series.Single(), HorizontalStackedSeriesBase)
                Assert.IsType(seriesType, series)
                Assert.NotSame(before, Chart(form))
                Assert.Equal("Country", series.XAxis.Label)
                ' The chart's second axis must be the same object as the series' Y axis.
                Assert.Same(series.YAxis, Chart(form).Axes(1))
                Assert.Equal(5, series.Series.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingStacked100Bars_KeepsCountriesOnY()
        Run(Sub(form, combo)
                ' Index 2 is selected first, so the chart holds columns before the switch to 6.
                ' This shows that Stacked100 bars bring back a numeric X axis.
                combo.SelectedIndex = 2
                combo.SelectedIndex = 6
                Dim series = Assert.IsType(Of Stacked100BarSeries)(Chart(form).Series.Single())
                Assert.IsType(Of NumericXAxis)(series.XAxis)
            End Sub)
    End Sub

    <Fact>
    Public Sub NumericLabels_ReadInTWh()
        Run(Sub(form, combo)
                ' The formatter is non-public, so it is found and invoked by reflection. A Value
                ' of 1200 must read "1200 TWh".
                Dim format = GetType(SamplesForm).GetMethod("numericAxis_FormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic)
                Assert.Equal("1200 TWh", format.Invoke(form, New Object() {New AxisLabelInfo() With {.Value = 1200}}))
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetZoom_ShowsTheWholePlotAgain()
        Run(Sub(form, combo)
                ' A window scale below 1 shows only part of the plot; 1.0 on both axes shows all
                ' of it.
                Chart(form).WindowScaleHorizontal = 0.25
                Chart(form).WindowScaleVertical = 0.5
                Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
                Assert.Equal(1.0, Chart(form).WindowScaleHorizontal)
                Assert.Equal(1.0, Chart(form).WindowScaleVertical)
            End Sub)
    End Sub

End Class
