Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

''' <summary>Issue 126 (item 3): moving the Label Interval or Label Extent slider redraws the gauge at once.</summary>
Public Class Issue126LabelRedrawTests

    <Fact>
    Public Sub LabelSliders_RedrawTheGaugeAtOnce()
        Using form As New SamplesForm()
            form.Show()
            Application.DoEvents()
            Dim gauge = DirectCast(GetType(SamplesForm).GetField("ultraRadialGauge", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraRadialGauge)
            Dim redrawn = False
            AddHandler gauge.Invalidated, Sub() redrawn = True
            DirectCast(form.Controls.Find("utbLabelInterval", True).Single(), UltraTrackBar).Value = 30
            Assert.True(redrawn)
            redrawn = False
            DirectCast(form.Controls.Find("utbLabelExtent", True).Single(), UltraTrackBar).Value = 40
            Assert.True(redrawn)
            form.Close()
        End Using
    End Sub

End Class
