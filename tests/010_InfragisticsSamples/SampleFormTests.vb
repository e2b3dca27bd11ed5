' xUnit tests open SampleForm, find its UltraDataChart by a recursive search, and drive controls
' looked up by name to check that the chart's axes follow them. Each test shows the form and
' closes it in a Finally block, even when an assertion fails.
Imports Infragistics.Extension.Models
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' Depth-first: each child is checked, then its own descendants, before the next sibling; the
    ''' first chart found is returned, or Nothing if there is none.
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
    Public Sub Load_ChartsGeneratedStockData_AndXAngleSliderTurnsXLabels()
        Dim form As New SampleForm()
        Try
            form.Show()
            ' Lets pending messages run so the form has loaded before the chart is read.
            Application.DoEvents()

            Dim chart = FindChart(form)
            Assert.NotNull(chart)
            ' Axes(0) is the category X axis; the other tests use Axes(1) as the Y axis.
            Dim xAxis = DirectCast(chart.Axes(0), CategoryXAxis)
            Dim data = DirectCast(xAxis.DataSource, List(Of DataStockPoint))
            Assert.Equal(100, data.Count)
            ' The axis and the first series share one list of 100 points, not copies.
            Assert.Same(data, chart.Series(0).DataSource)
            ' The X labels start at an angle of 1 before the slider is moved.
            Assert.Equal(1.0, xAxis.LabelAngle)

            Dim slider = DirectCast(form.Controls.Find("utbXAngle", True).Single(), UltraTrackBar)
            slider.Value = 45
            Assert.Equal(45.0, chart.Axes(0).LabelAngle)
            ' The angle label's text follows the slider value.
            Assert.EndsWith(" 45", form.Controls.Find("lblXAngle", True).Single().Text)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AxisLabelBoxes_HideTheirAxisLabels()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = FindChart(form)
            DirectCast(form.Controls.Find("chkYAxisLabels", True).Single(), UltraCheckEditor).Checked = False
            ' Unchecking the Y box hides only the Y labels.
            Assert.False(chart.Axes(1).LabelsVisible)
            Assert.True(chart.Axes(0).LabelsVisible)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LabelColorPicker_ColoursTheXLabels()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = FindChart(form)
            DirectCast(form.Controls.Find("clrXForeground", True).Single(), UltraColorPicker).Value = Color.Red
            Assert.Equal(Color.Red, DirectCast(chart.Axes(0).LabelTextColor, SolidColorBrush).Color)
            ' The Y axis keeps no label brush of its own.
            Assert.Null(chart.Axes(1).LabelTextColor)
        Finally
            form.Close()
        End Try
    End Sub

End Class
