' Tests the chart sample's form, rebuilt and shown for each test and closed in Dispose. The series
' combo decides which of two chart fields sits in the centre panel. The trend-line combo, the
' track bars and the colour picker then act on the shown chart's first series. Chart reads the
' private chart fields by reflection, and ShownChart returns the one control in the panel's client
' area.
Imports System.Reflection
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
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Function Chart(field As String) As UltraDataChart
        ' The chart fields are private, so they are read by reflection; a missing field name makes
        ' GetField return Nothing and GetValue then throws.
        Return DirectCast(GetType(SampleForm).GetField(field, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraDataChart)
    End Function

    Private Function ShownChart() As Control
        ' Single holds the rule that the centre panel shows exactly one chart at a time.
        Return Find(Of UltraPanel)("PanelCenter").ClientArea.Controls.Cast(Of Control)().Single()
    End Function

    <Fact>
    Public Sub SeriesCombo_SwapsShownChart()
        Assert.Same(Chart("PriceChart"), ShownChart())
        ' Index 0 of the series combo selects the scatter chart.
        Find(Of UltraComboEditor)("cmbSeriesTypes").SelectedIndex = 0
        Assert.Same(Chart("ScatterChart"), ShownChart())
        Assert.IsType(Of ScatterSeries)(Chart("ScatterChart").Series(0))
        ' The scatter chart's first axis is a logarithmic numeric X axis.
        Assert.True(DirectCast(Chart("ScatterChart").Axes(0), NumericXAxis).IsLogarithmic)
    End Sub

    <Fact>
    Public Sub TrendLineCombo_SetsTypeOnShownChart_AndShowsPeriodOnlyForAverages()
        Dim price = DirectCast(Chart("PriceChart").Series(0), FinancialPriceSeries)
        Dim combo = Find(Of UltraComboEditor)("cmbTrendLine")
        combo.Value = TrendLineType.WeightedAverage
        Assert.Equal(TrendLineType.WeightedAverage, price.TrendLineType)
        ' The period track bar shows for the averaging trend-line types.
        Assert.True(Find(Of UltraTrackBar)("utbPeriod").Visible)

        combo.Value = TrendLineType.LinearFit
        Assert.Equal(TrendLineType.LinearFit, price.TrendLineType)
        ' LinearFit is not an average, so the period bar is hidden.
        Assert.False(Find(Of UltraTrackBar)("utbPeriod").Visible)
        ' The hidden scatter chart keeps its own trend line.
        Assert.Equal(TrendLineType.PowerLawFit, DirectCast(Chart("ScatterChart").Series(0), ScatterSeries).TrendLineType)
    End Sub

    <Fact>
    Public Sub ThicknessPeriodAndColour_SetTrendLineOfShownChart()
        ' The scatter chart is shown first so the controls below change its series rather than the
        ' price chart's.
        Find(Of UltraComboEditor)("cmbSeriesTypes").SelectedIndex = 0
        Dim scatter = DirectCast(Chart("ScatterChart").Series(0), ScatterSeries)
        Find(Of UltraTrackBar)("utbThickness").Value = 3
        Find(Of UltraTrackBar)("utbPeriod").Value = 20
        Find(Of UltraColorPicker)("UltraColorPicker1").Value = Color.Green
        Assert.Equal(3.0, scatter.TrendLineThickness)
        Assert.Equal(20, scatter.TrendLinePeriod)
        ' The picked colour reaches the series as a solid brush of that colour.
        Assert.Equal(Color.Green, DirectCast(scatter.TrendLineBrush, SolidColorBrush).Color)
    End Sub

    <Fact>
    Public Sub ResetZoomButton_ResetsBothCharts()
        Chart("PriceChart").WindowScaleHorizontal = 0.5
        Chart("ScatterChart").WindowScaleVertical = 0.5
        ' Both charts' zoom scales are reset to 1, though only one chart is shown.
        Find(Of UltraButton)("btnResetZoom").PerformClick()
        Assert.Equal(1.0, Chart("PriceChart").WindowScaleHorizontal)
        Assert.Equal(1.0, Chart("ScatterChart").WindowScaleVertical)
    End Sub

End Class
