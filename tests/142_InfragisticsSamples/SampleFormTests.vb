' Tests the chart sample form, whose data chart is the only control in the center panel's client
' area. Chart reads it from there on every call, so each assertion sees whatever chart the panel
' holds at that moment. The tests cover the chart built at load, the series type chosen in the
' combo, and the reset-zoom button.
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
        ' UltraPanel hosts its children in ClientArea. Single throws if anything besides the chart
        ' is there.
        Return DirectCast(Find(Of UltraPanel)(form, "PanelCenter").ClientArea.Controls.Cast(Of Control)().Single(), UltraDataChart)
    End Function

    <Fact>
    Public Sub Load_PlotsTwoScatterSeriesOnFirstAxes_WithFourAxes()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim c = Chart(form)
            Assert.Equal(4, c.Axes.Count)
            Assert.Equal(2, c.Series.Count)
            Dim us = Assert.IsType(Of ScatterSeries)(c.Series(0))
            Assert.Equal("US", us.Title)
            Assert.Same(c.Axes(0), us.XAxis)
            ' The first series pairs the axis at index 0 with the axis at index 2.
            Assert.Same(c.Axes(2), us.YAxis)
            Assert.NotEmpty(DirectCast(us.DataSource, ScatterDataList))
            Assert.Equal("Body Mass Index", c.Title)
            ' The combo's three items match the indices 0 to 2 used below.
            Assert.Equal(3, Find(Of UltraComboEditor)(form, "cmbSeriesTypes").Items.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SeriesTypeCombo_RebuildsChartWithChosenSeries()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim combo = Find(Of UltraComboEditor)(form, "cmbSeriesTypes")
            combo.SelectedIndex = 1
            ' Index 1 gives line series and index 2 gives spline series. Chart is read again after
            ' each selection.
            Assert.IsType(Of ScatterLineSeries)(Chart(form).Series(1))
            combo.SelectedIndex = 2
            Assert.IsType(Of ScatterSplineSeries)(Chart(form).Series(0))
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
            ' Scales below 1.0 show only part of the plot. The reset is expected to return both
            ' scales to 1.0.
            c.WindowScaleHorizontal = 0.25
            c.WindowScaleVertical = 0.5
            Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
            Assert.Equal(1.0, c.WindowScaleHorizontal)
            Assert.Equal(1.0, c.WindowScaleVertical)
        Finally
            form.Close()
        End Try
    End Sub

End Class
