' Checks the chart the sample builds on Load: two axes, a numeric Y axis with a 0 to 10 range, a
' column series, a value overlay, and two layers. The DirectCast and IsType calls check the type
' at each index, so reordering the axes or series breaks the test.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Xunit

Public Class SampleFormTests

    <Fact>
    Public Sub Load_ChartsTheNineColumnsWithAnOverlayAtSixAndTrackingLayers()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()

            Dim chart = DirectCast(form.Controls.Find("UltraDataChart1", True).Single(), UltraDataChart)
            Assert.Equal(2, chart.Axes.Count)
            Dim yAxis = DirectCast(chart.Axes(1), NumericYAxis)
            Assert.Equal(0.0, yAxis.MinimumValue)
            Assert.Equal(10.0, yAxis.MaximumValue)

            Dim columns = DirectCast(chart.Series(0), ColumnSeries)
            Dim data = DirectCast(columns.DataSource, NumericDataSample)
            Assert.Equal(9, data.Count)
            Assert.Equal("Y", columns.ValueMemberPath)
            ' Assert.Same requires the category axis and the column series to share one data
            ' instance, so each category label matches its column.
            Assert.Same(data, DirectCast(chart.Axes(0), CategoryXAxis).DataSource)

            Dim overlay = DirectCast(chart.Series(1), ValueOverlay)
            Assert.Equal(6.0, overlay.Value)
            ' The overlay is drawn against the same Y axis, so its value of 6 falls inside the 0
            ' to 10 range.
            Assert.Same(yAxis, overlay.Axis)
            Assert.IsType(Of CrosshairLayer)(chart.Series(2))
            Assert.IsType(Of FinalValueLayer)(chart.Series(3))
        Finally
            form.Close()
        End Try
    End Sub

End Class
