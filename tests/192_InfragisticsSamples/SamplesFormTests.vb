' Tests a chart sample that puts a column series, a line series and a crosshair layer on one
' UltraDataChart, with a track bar and check boxes driving the crosshair. OpenForm subclasses the
' form to expose its protected chart and the chart's single crosshair layer. Run shows a fresh
' OpenForm, passes it to a check and closes it in Finally. Find looks a control up by name
' anywhere on the form.
Imports Infragistics.Portable.Components.UI
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    ' Opens the form's protected chart to the tests.
    Private Class OpenForm
        Inherits SamplesForm

        Public ReadOnly Property Chart As UltraDataChart
            Get
                Return DataChart
            End Get
        End Property

        Public ReadOnly Property Crosshair As CrosshairLayer
            Get
                ' Single throws unless exactly one crosshair layer is among the series.
                Return DataChart.Series.OfType(Of CrosshairLayer)().Single()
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

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BuildsColumnLineAndCrosshair()
        Run(Sub(form)
                Assert.IsType(Of ColumnSeries)(form.Chart.Series(0))
                Assert.IsType(Of LineSeries)(form.Chart.Series(1))
                ' 500 ms is the starting transition, and the label shows the same number.
                Assert.Equal(500, form.Crosshair.TransitionDuration)
                Assert.Equal("Transition (ms): 500", Find(Of UltraLabel)(form, "lblTransitionDuration").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub TransitionTrackBar_SetsTheCrosshairsDuration()
        Run(Sub(form)
                ' Setting the track bar's Value runs the same change path as a drag, updating both
                ' the layer and the label.
                Find(Of UltraTrackBar)(form, "utbTransitionDuration").Value = 800
                Assert.Equal(800, form.Crosshair.TransitionDuration)
                Assert.Equal("Transition (ms): 800", Find(Of UltraLabel)(form, "lblTransitionDuration").Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PlotColumnSeries_RemovesAndPutsBackTheColumns()
        Run(Sub(form)
                Dim box = Find(Of UltraCheckEditor)(form, "chkPlotColumnSeries")
                ' The series object is kept so the test can check that the same instance comes
                ' back.
                Dim columns = form.Chart.Series(0)
                box.Checked = False
                Assert.False(form.Chart.Series.Contains(columns))
                box.Checked = True
                ' It comes back at index 0, and the count of 3 is column, line and crosshair.
                Assert.Same(columns, form.Chart.Series(0))
                Assert.Equal(3, form.Chart.Series.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub CheckBoxes_SetInterpolationAndTheLines()
        Run(Sub(form)
                Dim interpolation = Find(Of UltraCheckEditor)(form, "chkUseInterpolation")
                ' Toggling from whatever the start state is keeps the test independent of the
                ' designer default.
                interpolation.Checked = Not interpolation.Checked
                Assert.Equal(interpolation.Checked, form.Crosshair.UseInterpolation)
                Find(Of UltraCheckEditor)(form, "chkHorizontalCrosshairVisibility").Checked = False
                ' Unchecking collapses the horizontal line rather than hiding it.
                Assert.Equal(Visibility.Collapsed, form.Crosshair.HorizontalLineVisibility)
                Find(Of UltraCheckEditor)(form, "chkVerticalCrosshairVisibility").Checked = False
                ' Unchecking first means Visible is set by the handler and is not just the initial
                ' state.
                Find(Of UltraCheckEditor)(form, "chkVerticalCrosshairVisibility").Checked = True
                Assert.Equal(Visibility.Visible, form.Crosshair.VerticalLineVisibility)
            End Sub)
    End Sub

End Class
