' Tests the radial chart sample. Each series type chosen in the combo builds a new chart that
' replaces the old one in PanelCenter, and the form's single legend is attached to the new series.
' Chart and Find look the controls up again on each call for that reason. CreateChart is called
' directly to check a type name the combo does not offer.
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
        Return Find(Of UltraPanel)(form, "PanelCenter").ClientArea.Controls.OfType(Of UltraDataChart)().Single()
    End Function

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
    Public Sub Load_ShowsOilAndGasAsRadialPies_WithALegend()
        Run(Sub(form, combo)
                ' Four radial types are offered; the pie type is shown at load.
                Assert.Equal(4, combo.Items.Count)
                Dim pies = Chart(form).Series.Cast(Of RadialPieSeries)().ToList()
                Assert.Equal(New String() {"Oil", "Gas"}, pies.Select(Function(s) s.ValueMemberPath).ToArray())
                Assert.Equal(New String() {"Oil", "Gas"}, pies.Select(Function(s) s.Title).ToArray())
                Assert.IsType(Of EnergyProductionDataSample)(pies(0).DataSource)
                Dim legend = form.Controls.OfType(Of UltraLegend)().Single()
                Assert.Same(legend, pies(0).Legend)
                ' Both pies share the first axis as their angle axis, and the radius axis is
                ' capped at 500.
                Assert.Same(Chart(form).Axes(0), pies(1).AngleAxis)
                Assert.Equal(500.0, DirectCast(Chart(form).Axes(1), NumericRadiusAxis).MaximumValue)
            End Sub)
    End Sub

    <Theory>
    <InlineData(1, GetType(RadialColumnSeries))>
    <InlineData(2, GetType(RadialLineSeries))>
    <InlineData(3, GetType(RadialAreaSeries))>
    Public Sub ChoosingASeriesType_ReplacesTheChart_AndTheLegend(index As Integer, seriesType As Type)
        Run(Sub(form, combo)
                Dim before = Chart(form)
                combo.SelectedIndex = index
                ' A new chart is built for each choice, and the old one is removed: the panel
                ' holds exactly one control.
                Assert.NotSame(before, Chart(form))
                Assert.Single(Find(Of UltraPanel)(form, "PanelCenter").ClientArea.Controls)
                Assert.Equal(2, Chart(form).Series.Count)
                Assert.All(Chart(form).Series, Sub(s) Assert.IsType(seriesType, s))
                Dim gas As Object = Chart(form).Series(1)
                Assert.Equal("Gas", gas.ValueMemberPath)
                ' The new series use the same single legend that is on the form.
                Assert.Same(form.Controls.OfType(Of UltraLegend)().Single(), gas.Legend)
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetZoom_ShowsTheWholePlot()
        Run(Sub(form, combo)
                Chart(form).WindowScaleHorizontal = 0.25
                Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
                Assert.Equal(1.0, Chart(form).WindowScaleHorizontal)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnUnknownSeriesType_GivesAChartWithAxesOnly()
        Run(Sub(form, combo)
                ' A type name with no series mapping still yields a chart with its two axes but no
                ' series.
                Dim chart = form.CreateChart(New EnergyProductionDataSample(), "PieChart")
                Assert.Empty(chart.Series)
                Assert.Equal(2, chart.Axes.Count)
            End Sub)
    End Sub

End Class
