' Checks that the gauge repaints synchronously when the Start Value slider moves. The gauge is
' read from a private field by reflection, and an Invalidated handler records a repaint request
' before the assert runs. A deferred repaint would leave the flag false.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

''' <summary>Moving the Start Value slider redraws the gauge at once, with the range from the new value.</summary>
Public Class GaugeRangeTests

    <Fact>
    Public Sub StartValueSlider_RedrawsTheGaugeAtOnce()
        Using form As New SamplesForm()
            form.Show()
            Application.DoEvents()
            Dim gauge = DirectCast(GetType(SamplesForm).GetField("ultraRadialGauge", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraRadialGauge)
            Dim redrawn = False
            AddHandler gauge.Invalidated, Sub() redrawn = True
            ' The slider value goes into the range unscaled: 40 becomes a StartValue of 40.0.
            DirectCast(form.Controls.Find("utbStartValue", True).Single(), UltraTrackBar).Value = 40
            Assert.True(redrawn)
            Assert.Equal(40.0, gauge.Ranges(0).StartValue)
            form.Close()
        End Using
    End Sub

End Class
