' Tests a polar chart sample whose chart is rebuilt when a new series type is picked. Chart finds
' the chart by type inside PanelCenter's client area, not by a held reference, so each call sees
' the current one. The tests check the wind data binding and axes at load, the combo's replacement
' chart, and the reset-zoom button.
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
        ' Single throws unless the panel's client area holds exactly one data chart.
        Return Find(Of UltraPanel)(form, "PanelCenter").ClientArea.Controls.OfType(Of UltraDataChart)().Single()
    End Function

    <Fact>
    Public Sub Load_ShowsWindDataAsPolarSplineArea_OnAngleAndRadiusAxes()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim series = DirectCast(Chart(form).Series.Single(), PolarSplineAreaSeries)
            ' The series is bound to 24 wind data points, with angles read from Direction.
            Assert.Equal(24, DirectCast(series.DataSource, ICollection(Of WindDataPoint)).Count)
            Assert.Equal("Direction", series.AngleMemberPath)
            Assert.Same(Chart(form).Axes(0), series.AngleAxis)
            Assert.Same(Chart(form).Axes(1), series.RadiusAxis)
            ' The combo offers five series types.
            Assert.Equal(5, Find(Of UltraComboEditor)(form, "cmbSeriesTypes").Items.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SeriesTypeCombo_ReplacesTheChartWithOneOfThatSeries()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim before = Chart(form)
            Find(Of UltraComboEditor)(form, "cmbSeriesTypes").SelectedIndex = 4
            ' Picking index 4 swaps in a new chart object rather than changing the series of the
            ' old one.
            Assert.NotSame(before, Chart(form))
            Dim series = DirectCast(Chart(form).Series.Single(), PolarScatterSeries)
            ' The new scatter series draws circle markers.
            Assert.Equal(MarkerType.Circle, series.MarkerType)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetZoomButton_ShowsTheWholePlotAgain()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Zoomed to a quarter across and half down.
            Chart(form).WindowScaleHorizontal = 0.25
            Chart(form).WindowScaleVertical = 0.5
            Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
            ' 1.0 on both scales is the whole plot.
            Assert.Equal(1.0, Chart(form).WindowScaleHorizontal)
            Assert.Equal(1.0, Chart(form).WindowScaleVertical)
        Finally
            form.Close()
        End Try
    End Sub

End Class
