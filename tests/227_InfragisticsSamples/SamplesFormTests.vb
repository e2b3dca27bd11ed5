' Tests for the radial gauge sample. The two helpers are Friend so that LabelRedrawTests can use
' them too. The tests check the gauge's starting values and how each slider's value maps onto a
' gauge property.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    ''' <summary>
    ''' Single throws unless exactly one control under the form has the name.
    ''' </summary>
    Friend Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>
    ''' Searches depth first and returns the first UltraRadialGauge in control order, or Nothing if
    ''' there is none.
    ''' </summary>
    Friend Shared Function FindGauge(parent As Control) As UltraRadialGauge
        For Each child As Control In parent.Controls
            Dim gauge = TryCast(child, UltraRadialGauge)
            If gauge Is Nothing Then gauge = FindGauge(child)
            If gauge IsNot Nothing Then Return gauge
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Load_AddsTheGaugeWithTheSlidersStartingValues()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim gauge = FindGauge(form)
            Assert.NotNull(gauge)
            ' The duration slider starts at 15 and the gauge at 1500 ms, so each slider step is
            ' worth 100 ms.
            Assert.Equal(1500, gauge.TransitionDuration)
            Assert.Equal(0.7, gauge.LabelExtent)
            Assert.Equal(100.0, gauge.MaximumValue)
            Assert.Equal(15, Find(Of UltraTrackBar)(form, "utbTransitionDuration").Value)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Sliders_SetTheGaugesDurationIntervalAndExtent()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim gauge = FindGauge(form)
            Find(Of UltraTrackBar)(form, "utbTransitionDuration").Value = 4
            ' A slider value of 4 gives 4 × 100 = 400 ms.
            Assert.Equal(400, gauge.TransitionDuration)
            Find(Of UltraTrackBar)(form, "utbLabelInterval").Value = 25
            ' The interval slider maps one to one onto the gauge's LabelInterval.
            Assert.Equal(25.0, gauge.LabelInterval)
            Find(Of UltraTrackBar)(form, "utbLabelExtent").Value = 45
            ' The extent slider counts hundredths, so 45 becomes 0.45, compared to six decimal
            ' places to allow for floating-point rounding.
            Assert.Equal(0.45, gauge.LabelExtent, 6)
        Finally
            form.Close()
        End Try
    End Sub

End Class
