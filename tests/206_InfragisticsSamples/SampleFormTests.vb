' Checks that SampleForm's track bars drive the numeric axes of its data chart and rewrite their
' labels, and that the reset button undoes zoom. The constructor shows a new form for each test
' and Dispose closes it; xUnit calls Dispose after every test because it creates a new class
' instance for each one. Find looks controls up recursively by name, and Chart reads the private
' DataChart field by reflection. Renaming either on the form breaks these tests.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests
    Implements IDisposable

    Private ReadOnly form As New SampleForm()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Function Chart() As UltraDataChart
        Return DirectCast(GetType(SampleForm).GetField("DataChart", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraDataChart)
    End Function

    <Fact>
    Public Sub XSliders_SetXAxisRangeIntervalAndCrossing()
        ' Axes(0) must be the X axis and Axes(1) the Y axis, otherwise the casts throw.
        Dim xAxis = DirectCast(Chart().Axes(0), NumericXAxis)
        Find(Of UltraTrackBar)("utbXMin").Value = 40
        Find(Of UltraTrackBar)("utbXMax").Value = 120
        Find(Of UltraTrackBar)("utbXInterval").Value = 20
        Find(Of UltraTrackBar)("utbXCrossingValue").Value = 175
        Assert.Equal(40.0, xAxis.MinimumValue)
        Assert.Equal(120.0, xAxis.MaximumValue)
        Assert.Equal(20.0, xAxis.Interval)
        ' Crossing slider units are hundredths of the Y axis' scale.
        Assert.Equal(1.75, xAxis.CrossingValue)
        Assert.Equal("Min = 40", Find(Of UltraLabel)("lblXMin").Text)
        Assert.Equal("Crossing Value = 1.75", Find(Of UltraLabel)("lblXCrossingValue").Text)
    End Sub

    <Fact>
    Public Sub YSliders_SetYAxisInHundredths_AndCrossingInXUnits()
        Dim yAxis = DirectCast(Chart().Axes(1), NumericYAxis)
        Find(Of UltraTrackBar)("utbYMin").Value = 150
        Find(Of UltraTrackBar)("utbYMax").Value = 190
        Find(Of UltraTrackBar)("utbYInterval").Value = 20
        Find(Of UltraTrackBar)("utbYCrossingValue").Value = 60
        ' Y sliders work in hundredths: 150 becomes 1.5, 190 becomes 1.9 and 20 becomes 0.2. The Y
        ' crossing slider works in X units, so 60 stays 60.
        Assert.Equal(1.5, yAxis.MinimumValue)
        Assert.Equal(1.9, yAxis.MaximumValue)
        Assert.Equal(0.2, yAxis.Interval)
        ' CInt rounds the double crossing value, so the check does not depend on an exact
        ' floating-point result.
        Assert.Equal(60, CInt(yAxis.CrossingValue))
        Assert.Equal("Max = 1.9", Find(Of UltraLabel)("lblYMax").Text)
    End Sub

    <Fact>
    Public Sub Load_CrossesAxesWithColouredStrokes_AndResetZoomRestoresView()
        Dim xAxis = DirectCast(Chart().Axes(0), NumericXAxis)
        Dim yAxis = DirectCast(Chart().Axes(1), NumericYAxis)
        Assert.Same(yAxis, xAxis.CrossingAxis)
        Assert.Equal(Color.Green, DirectCast(xAxis.Stroke, SolidColorBrush).Color)
        Assert.Equal(Color.Orange, DirectCast(yAxis.Stroke, SolidColorBrush).Color)

        ' Zooming to half the width and then clicking reset must bring the horizontal window scale
        ' back to 1, the unzoomed view.
        Chart().WindowScaleHorizontal = 0.5
        Find(Of UltraButton)("btnResetZoom").PerformClick()
        Assert.Equal(1.0, Chart().WindowScaleHorizontal)
    End Sub

End Class
