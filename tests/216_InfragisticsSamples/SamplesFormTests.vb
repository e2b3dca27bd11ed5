' Tests that the radial gauge sample keeps its first range in step with the form's sliders and
' colour pickers. The gauge is a private field read by reflection, and the controls are found by
' name across the whole form. Each test gets a new form, which the constructor shows and pumps
' once so the load handlers have run.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests
    Implements IDisposable

    Private ReadOnly form As New SamplesForm()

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

    Private Function Gauge() As UltraRadialGauge
        Return DirectCast(GetType(SamplesForm).GetField("ultraRadialGauge", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraRadialGauge)
    End Function

    <Fact>
    Public Sub Load_SeedsRangeFromSliderDefaults_AndPickersFromRangeColours()
        Dim range = Gauge().Ranges(0)
        ' At load the extents come from the sliders' starting positions in hundredths, which here
        ' yields 0.6 and 0.74, and the transition duration comes out as 1500.
        Assert.Equal(0.6, range.InnerStartExtent)
        Assert.Equal(0.74, range.OuterEndExtent)
        Assert.Equal(1500.0, Gauge().TransitionDuration)
        ' The pickers take the range's colours, so both start at the same ARGB value.
        Assert.Equal(Color.FromArgb(255, 22, 169, 231), Find(Of UltraColorPicker)("ucpBrush").Color)
        Assert.Equal(Color.FromArgb(255, 22, 169, 231), Find(Of UltraColorPicker)("ucpBrushOutline").Color)
    End Sub

    <Fact>
    Public Sub Sliders_SetRangeExtentsValuesAndTransition()
        Dim range = Gauge().Ranges(0)
        ' Extent sliders are hundredths (30 gives 0.3, 90 gives 0.9), value sliders pass through
        ' unchanged (20 and 55), and the duration slider counts in steps of 100 (4 gives 400).
        Find(Of UltraTrackBar)("utbInnerEndExtent").Value = 30
        Find(Of UltraTrackBar)("utbOuterStartExtent").Value = 90
        Find(Of UltraTrackBar)("utbStartValue").Value = 20
        Find(Of UltraTrackBar)("utbEndValue").Value = 55
        Find(Of UltraTrackBar)("utbTransitionDuration").Value = 4
        Assert.Equal(0.3, range.InnerEndExtent)
        Assert.Equal(0.9, range.OuterStartExtent)
        Assert.Equal(20.0, range.StartValue)
        Assert.Equal(55.0, range.EndValue)
        Assert.Equal(400.0, Gauge().TransitionDuration)
    End Sub

    <Fact>
    Public Sub ColourPickers_SetRangeBrushAndOutline()
        Dim range = Gauge().Ranges(0)
        ' Each picker colour lands on the range as a SolidColorBrush; the casts below throw if the
        ' range holds any other kind of brush.
        Find(Of UltraColorPicker)("ucpBrush").Color = Color.Red
        Find(Of UltraColorPicker)("ucpBrushOutline").Color = Color.Navy
        Assert.Equal(Color.Red, DirectCast(range.Brush, SolidColorBrush).Color)
        Assert.Equal(Color.Navy, DirectCast(range.Outline, SolidColorBrush).Color)
    End Sub

End Class
