' Tests a sample with four data charts, one per axis kind, laid out in a table layout panel.
' OpenForm subclasses the form to expose the protected charts. Run shows a fresh OpenForm, passes
' it to a check and closes it in Finally. One test checks subtitles, axis types and parents, and
' the other checks that one reset-zoom button restores every chart.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Xunit

Public Class SampleFormTests

    ' Opens the form's protected charts to the tests.
    Private Class OpenForm
        Inherits SampleForm

        Public ReadOnly Property Charts As UltraDataChart()
            Get
                ' A new array is built on each read, always holding the same charts in the order
                ' column, bar, price, scatter.
                Return New UltraDataChart() {ColumnChart, BarChart, PriceChart, ScatterChart}
            End Get
        End Property
    End Class

    Private Shared Sub Run(ByVal check As Action(Of OpenForm))
        Dim form As New OpenForm()
        Try
            form.Show()
            check(form)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_PutsAChartOfEachAxisKindInTheGrid()
        Run(Sub(form)
                Dim charts = form.Charts
                ' The subtitles must match that order exactly.
                Assert.Equal(New String() {"Category X Axis (Column Series)", "Category Y Axis (Bar Series)", "Category Date Time X Axis (Price)", "Numeric X and Y Axes (Scatter)"}, charts.Select(Function(c) c.Subtitle).ToArray())
                Assert.True(charts(0).Axes.OfType(Of CategoryXAxis)().Any())
                Assert.True(charts(1).Axes.OfType(Of CategoryYAxis)().Any())
                ' The scatter chart needs both a numeric X and a numeric Y axis.
                Assert.True(charts(3).Axes.OfType(Of NumericXAxis)().Any() AndAlso charts(3).Axes.OfType(Of NumericYAxis)().Any())
                ' Each chart must sit directly in tableLayoutPanel1, not in a nested container.
                Assert.All(charts, Sub(c) Assert.Same(form.Controls.Find("tableLayoutPanel1", True).Single(), c.Parent))
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetZoom_ResetsEveryChart()
        Run(Sub(form)
                For Each chart In form.Charts
                    ' Each chart is zoomed in on both axes, so a reset that skipped any chart
                    ' would fail below.
                    chart.WindowScaleHorizontal = 0.5
                    chart.WindowScaleVertical = 0.25
                Next
                ' A single button click must restore all four charts.
                DirectCast(form.Controls.Find("btnResetZoom", True).Single(), UltraButton).PerformClick()
                Assert.All(form.Charts, Sub(c)
                                            Assert.Equal(1.0, c.WindowScaleHorizontal)
                                            Assert.Equal(1.0, c.WindowScaleVertical)
                                        End Sub)
            End Sub)
    End Sub

End Class
