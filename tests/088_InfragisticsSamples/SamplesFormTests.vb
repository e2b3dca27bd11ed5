' Tests the tooltip sample. On load the chart holds a column series, a line series and an
' ItemToolTipLayer, in that order, and a label shows the layer's 500 transition duration. The
' option controls drive the layer's transition duration and interpolation, and whether the column
' series is plotted.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Searches nested controls depth first for the first UltraDataChart, returning Nothing if
    ''' there is none.
    ''' </summary>
    Private Shared Function FindChart(parent As Control) As UltraDataChart
        For Each child As Control In parent.Controls
            Dim chart = TryCast(child, UltraDataChart)
            If chart Is Nothing Then chart = FindChart(child)
            If chart IsNot Nothing Then Return chart
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Load_CreatesChartWithColumnLineAndToolTipLayer()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()

            Dim chart = FindChart(form)
            Assert.NotNull(chart)
            Assert.IsType(Of ColumnSeries)(chart.Series(0))
            Assert.IsType(Of LineSeries)(chart.Series(1))
            ' The direct cast fails the test if the third series is not the tooltip layer.
            Dim layer = DirectCast(chart.Series(2), ItemToolTipLayer)
            Assert.Equal(500, layer.TransitionDuration)
            ' The category axis and the column series share one data source object.
            Assert.Same(DirectCast(chart.Axes(0), CategoryXAxis).DataSource, chart.Series(0).DataSource)
            Assert.Equal("Transition Duration: 500", Find(Of Control)(form, "lblTransitionDuration").Text)
        Finally
            ' Finally closes the form even when an assertion fails.
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TransitionTrackBar_SetsLayerDurationAndLabel()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()

            Find(Of UltraTrackBar)(form, "utbTransitionDuration").Value = 800

            ' Found by type rather than by index, since the column checkbox changes series
            ' positions.
            Assert.Equal(800, FindChart(form).Series.OfType(Of ItemToolTipLayer)().Single().TransitionDuration)
            Assert.Equal("Transition Duration: 800", Find(Of Control)(form, "lblTransitionDuration").Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PlotColumnSeriesCheck_RemovesAndPutsColumnSeriesBackFirst()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim chart = FindChart(form)
            Dim columns = chart.Series(0)
            Dim check = Find(Of UltraCheckEditor)(form, "chkPlotColumnSeries")

            check.Checked = False
            Assert.DoesNotContain(columns, chart.Series)
            ' Unchecked, only the line series and the layer remain, and checking again restores
            ' three series with the same column series first.
            Assert.Equal(2, chart.Series.Count)

            check.Checked = True
            Assert.Same(columns, chart.Series(0))
            Assert.Equal(3, chart.Series.Count)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UseInterpolationCheck_SetsLayerInterpolation()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim check = Find(Of UltraCheckEditor)(form, "chkUseInterpolation")

            ' Flipped from its current state so the check does not depend on the control's initial
            ' value.
            check.Checked = Not check.Checked

            Assert.Equal(check.Checked, FindChart(form).Series.OfType(Of ItemToolTipLayer)().Single().UseInterpolation)
        Finally
            form.Close()
        End Try
    End Sub

End Class
