' Tests the highlight sample. Each test opens the form through WithForm, changes one option
' control by name and reads the result back from the chart's single CategoryHighlightLayer. On
' load the chart holds a column series, a line series and the layer. The layer's brush, outline,
' opacity, thickness and transition duration follow the option controls.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Searches nested controls depth first and returns the first UltraDataChart found, or Nothing
    ''' when there is none.
    ''' </summary>
    Private Shared Function FindChart(parent As Control) As UltraDataChart
        For Each child As Control In parent.Controls
            Dim chart = TryCast(child, UltraDataChart)
            If chart Is Nothing Then chart = FindChart(child)
            If chart IsNot Nothing Then Return chart
        Next
        Return Nothing
    End Function

    Private Shared Function Layer(form As Form) As CategoryHighlightLayer
        ' Single throws unless the chart holds exactly one highlight layer.
        Return FindChart(form).Series.OfType(Of CategoryHighlightLayer)().Single()
    End Function

    ''' <summary>Shows the form, runs the action on it and closes it.</summary>
    Private Shared Sub WithForm(action As Action(Of SamplesForm))
        Dim form As New SamplesForm()
        Try
            ' Finally closes the form even when an assertion in the action fails, so a failing
            ' test leaves no form open.
            form.Show()
            Application.DoEvents()
            action(form)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Load_CreatesChartWithHighlightLayerFromControlValues()
        WithForm(Sub(form)
                     Dim chart = FindChart(form)
                     Assert.IsType(Of ColumnSeries)(chart.Series(0))
                     Assert.IsType(Of LineSeries)(chart.Series(1))
                     Dim hover = Layer(form)
                     Assert.Equal(Color.FromArgb(255, 32, 32, 32), DirectCast(hover.Brush, SolidColorBrush).Color)
                     Assert.Equal(Color.FromArgb(255, 58, 179, 231), DirectCast(hover.Outline, SolidColorBrush).Color)
                     ' Compared to six decimal places, since the opacity is a Double.
                     Assert.Equal(0.3, hover.Opacity, 6)
                     Assert.Equal(1.0, hover.Thickness)
                     Assert.Equal(500, hover.TransitionDuration)
                 End Sub)
    End Sub

    <Fact>
    Public Sub BrushPicker_SetsLayerBrush()
        WithForm(Sub(form)
                     Find(Of UltraColorPicker)(form, "cmbBrush").Value = Color.Red
                     Assert.Equal(Color.Red, DirectCast(Layer(form).Brush, SolidColorBrush).Color)
                 End Sub)
    End Sub

    <Fact>
    Public Sub OutlinePicker_ClearedFallsBackToDefaultBackColor()
        WithForm(Sub(form)
                     ' An emptied outline picker gives Control.DefaultBackColor rather than no
                     ' outline.
                     Find(Of UltraColorPicker)(form, "cmbOutline").Value = Nothing
                     Assert.Equal(Control.DefaultBackColor, DirectCast(Layer(form).Outline, SolidColorBrush).Color)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ThicknessTrackBar_SetsLayerThicknessAndLabel()
        WithForm(Sub(form)
                     Find(Of UltraTrackBar)(form, "utbThickness").Value = 7
                     Assert.Equal(7.0, Layer(form).Thickness)
                     Assert.Equal("Thickness: 7", Find(Of Control)(form, "lblThickness").Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub OpacityTrackBar_SetsTenthsOnLayerAndLabel()
        WithForm(Sub(form)
                     Find(Of UltraTrackBar)(form, "utbOpacity").Value = 8
                     ' The trackbar counts tenths, so 8 gives opacity 0.8. The expected label is
                     ' formatted under the current culture, so it matches only when the form
                     ' formats the value the same way.
                     Assert.Equal(0.8, Layer(form).Opacity, 6)
                     Assert.Equal(String.Format("Opacity: {0}", 0.8), Find(Of Control)(form, "lblOpacity").Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TransitionTrackBar_SetsLayerDuration()
        WithForm(Sub(form)
                     Find(Of UltraTrackBar)(form, "utbTransitionDuration").Value = 900
                     Assert.Equal(900, Layer(form).TransitionDuration)
                     Assert.Equal("Transition Duration: 900", Find(Of Control)(form, "lblTransitionDuration").Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub PlotColumnSeriesCheck_RemovesAndPutsColumnsBackFirst()
        WithForm(Sub(form)
                     Dim chart = FindChart(form)
                     Dim columns = chart.Series(0)
                     Dim check = Find(Of UltraCheckEditor)(form, "chkPlotColumnSeries")
                     check.Checked = False
                     ' Unchecking removes the column series, and rechecking must put the same
                     ' instance back at index 0, ahead of the line series.
                     Assert.DoesNotContain(columns, chart.Series)
                     check.Checked = True
                     Assert.Same(columns, chart.Series(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub UseInterpolationCheck_SetsLayerInterpolation()
        WithForm(Sub(form)
                     Dim check = Find(Of UltraCheckEditor)(form, "chkUseInterpolation")
                     ' Flipping from whatever the starting state is keeps the test independent of
                     ' the control's initial value.
                     check.Checked = Not check.Checked
                     Assert.Equal(check.Checked, Layer(form).UseInterpolation)
                 End Sub)
    End Sub

End Class
