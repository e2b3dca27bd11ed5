' Tests drive a shown SampleForm through its series-type combo, its reset-zoom button and its
' private x-axis label formatter. They check which of its two charts is visible and what series
' that chart holds. Each test gets a fresh form: the constructor shows it and pumps messages once,
' so load-time handlers have run before any assertion, and Dispose closes it. The charts and the
' formatter are private members reached by reflection on their exact names, so a rename in the
' form surfaces as a null reference rather than as a failed assertion.
Imports System.Reflection
Imports Infragistics.Extension.Models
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

    ''' <summary>
    ''' Reads a non-public instance field of the form by name and casts it; a field of another type
    ''' fails the DirectCast with an InvalidCastException.
    ''' </summary>
    Private Function Chart(name As String) As UltraDataChart
        Return DirectCast(GetType(SampleForm).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraDataChart)
    End Function

    Private ReadOnly Property Combo As UltraComboEditor
        Get
            ' Searches every nested control; Single throws if the name is missing or appears more
            ' than once.
            Return DirectCast(form.Controls.Find("cmbSeriesTypes", True).Single(), UltraComboEditor)
        End Get
    End Property

    <Fact>
    Public Sub Load_ShowsTheAreaSeriesOfFourCountries_InTheHorizontalChart()
        Dim horizontal = Chart("HorizontalChart")

        Assert.True(horizontal.Visible)
        Assert.False(Chart("VerticalChart").Visible)
        Assert.Equal(4, horizontal.Series.OfType(Of AreaSeries)().Count())
        Assert.Equal("AreaSeries", Combo.SelectedItem.DataValue)
        Assert.Equal("Category Series", form.Text)
    End Sub

    <Fact>
    Public Sub PickingASeriesType_RebuildsTheHorizontalChartWithThatSeries()
        Dim horizontal = Chart("HorizontalChart")

        ' No messages are pumped after the selection, so the form must rebuild the series while
        ' the setter runs.
        Combo.SelectedIndex = Combo.FindString("LineSeries")

        Assert.Equal(4, horizontal.Series.Count)
        Assert.All(horizontal.Series, Sub(s) Assert.IsType(Of LineSeries)(s))
        Assert.Equal("Gold Medals by Country", horizontal.Title)

        Combo.SelectedIndex = Combo.FindString("RangeColumnSeries")

        ' A range column is expected as two series, the first reading its low value from the Total
        ' member.
        Assert.Equal(2, horizontal.Series.Count)
        Assert.Equal("Total", DirectCast(horizontal.Series(0), RangeColumnSeries).LowMemberPath)
        Assert.Equal("Range of Gold Medals", horizontal.Title)

        Combo.SelectedIndex = Combo.FindString("WaterfallSeries")

        Dim waterfall = DirectCast(horizontal.Series.Single(), WaterfallSeries)
        Assert.Equal("Gold", waterfall.ValueMemberPath)
        ' The waterfall is bound to its own six-item OlympicMedals source, not to the four-country
        ' data.
        Assert.Equal(6, DirectCast(waterfall.DataSource, OlympicMedals).Count)
        Assert.Equal("Changes in Gold Medals (USA)", horizontal.Title)
    End Sub

    <Fact>
    Public Sub PickingBarSeries_ShowsTheVerticalChartInstead()
        ' Picking bar series is expected to swap to the second chart, and picking a non-bar type
        ' swaps back.
        Combo.SelectedIndex = Combo.FindString("BarSeries")

        Assert.True(Chart("VerticalChart").Visible)
        Assert.False(Chart("HorizontalChart").Visible)
        Assert.IsType(Of BarSeries)(Chart("VerticalChart").Series.Single())

        Combo.SelectedIndex = Combo.FindString("PointSeries")

        Assert.False(Chart("VerticalChart").Visible)
        Assert.True(Chart("HorizontalChart").Visible)
    End Sub

    <Fact>
    Public Sub ResetZoom_ShowsBothChartsWhole()
        ' The two charts are zoomed on different axes by different amounts, so the button must
        ' restore each chart's own axis to 1.0.
        Chart("HorizontalChart").WindowScaleHorizontal = 0.25
        Chart("VerticalChart").WindowScaleVertical = 0.5

        DirectCast(form.Controls.Find("btnResetZoom", True).Single(), UltraButton).PerformClick()

        Assert.Equal(1.0, Chart("HorizontalChart").WindowScaleHorizontal)
        Assert.Equal(1.0, Chart("VerticalChart").WindowScaleVertical)
    End Sub

    <Fact>
    Public Sub XAxisLabels_ShowTheYearOfAResult_AndAnyOtherItemAsText()
        ' The formatter is found as a non-public instance method and called with a hand-built
        ' AxisLabelInfo; Invoke returns the text boxed as Object.
        Dim format = GetType(SampleForm).GetMethod("OnAxisXFormatLabel", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim result = New OlympicsData(True).Countries("USA").Medals(0)

        ' A medal result formats as its Year, while the plain integer 12 falls through to its text
        ' form.
        Assert.Equal(result.Year.ToString(), format.Invoke(form, New Object() {New AxisLabelInfo With {.Item = result}}))
        Assert.Equal("12", format.Invoke(form, New Object() {New AxisLabelInfo With {.Item = 12}}))
    End Sub

End Class
