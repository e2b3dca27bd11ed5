' Tests the data chart sample's legend switcher with xUnit. Run shows a new SamplesForm and passes
' in the legend-type combo. Chart and Legend look up the chart and legend again on each call,
' because choosing some legend types replaces them. Setting the combo's SelectedIndex is the only
' input the legend tests use.
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' Searches all levels by name and requires exactly one match.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Chart(form As Form) As UltraDataChart
        ' The chart is looked up inside PanelCenter's client area, not among the panel's own
        ' controls.
        Return Find(Of UltraPanel)(form, "PanelCenter").ClientArea.Controls.OfType(Of UltraDataChart)().Single()
    End Function

    Private Shared Function Legend(form As Form) As LegendBase
        Return Find(Of Panel)(form, "pnlLegend").Controls.OfType(Of LegendBase)().Single()
    End Function

    Private Shared Sub Run(test As Action(Of SamplesForm, UltraComboEditor))
        Dim form As New SamplesForm()
        Try
            form.Show()
            test(form, Find(Of UltraComboEditor)(form, "cmbLegendTypes"))
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_ShowsOneBubbleSeries_WithAScaleLegend()
        Run(Sub(form, combo)
                Assert.Equal(3, combo.Items.Count)
                Dim bubbles = Assert.IsType(Of BubbleSeries)(Chart(form).Series.Single())
                Assert.IsType(Of UltraScaleLegend)(Legend(form))
                Assert.Same(Legend(form), bubbles.Legend)
                ' The bubble data source holds 20 points, and the fill scale holds 4 brushes.
                Assert.Equal(20, DirectCast(bubbles.DataSource, BubbleDataRandomSample).Count)
                Assert.Equal(4, bubbles.FillScale.Brushes.Count)
                Assert.Equal("Radius", bubbles.RadiusMemberPath)
                Assert.Equal(New Size(185, 155), Find(Of Panel)(form, "pnlLegend").Size)
                Assert.Equal("Bubble Series", Chart(form).Title)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingItemLegend_SizesThePanelToTheBottomOfTheRightPanel()
        Run(Sub(form, combo)
                combo.SelectedIndex = 1
                Assert.IsType(Of UltraItemLegend)(Legend(form))
                Assert.True(Legend(form).AutoSize)
                Dim panel = Find(Of Panel)(form, "pnlLegend")
                ' The item legend's panel stretches from its top to the bottom of PanelRight. For
                ' example, with PanelRight 400 high and the panel at top 100, its height is 300.
                Assert.Equal(Find(Of UltraPanel)(form, "PanelRight").Height - panel.Top, panel.Height)
                Assert.Single(Chart(form).Series)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingLegend_AddsASecondBlackSeries_SharingTheLegend()
        Run(Sub(form, combo)
                Dim before = Chart(form)
                combo.SelectedIndex = 2
                ' Index 2 builds a new chart, so the chart read before the change is no longer the
                ' one found.
                Assert.NotSame(before, Chart(form))
                Assert.IsType(Of UltraLegend)(Legend(form))
                Dim series = Chart(form).Series.Cast(Of BubbleSeries)().ToList()
                Assert.Equal(New String() {"BubbleSeries I", "BubbleSeries II"}, series.Select(Function(s) s.Title).ToArray())
                Assert.All(series, Sub(s) Assert.Same(Legend(form), s.Legend))
                Assert.Empty(series(0).FillScale.Brushes)
                Assert.Equal(Color.Black, DirectCast(series(1).Brush, SolidColorBrush).Color)
                ' The second series uses the same X axis object as the first, so both plot on one
                ' horizontal scale.
                Assert.Same(series(0).XAxis, series(1).XAxis)
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetZoom_ShowsTheWholePlot()
        Run(Sub(form, combo)
                ' Zooming in first makes the reset observable: after the click the vertical window
                ' scale is back at 1.
                Chart(form).WindowScaleVertical = 0.3
                Find(Of UltraButton)(form, "btnResetZoom").PerformClick()
                Assert.Equal(1.0, Chart(form).WindowScaleVertical)
            End Sub)
    End Sub

End Class
