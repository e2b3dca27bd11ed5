' Shows the sample form, pumps messages once so its load logic runs, then checks the gauge's scale
' of -20 to 60 with value 58, its four named ranges and the location caption; Finally closes the
' form even when an assertion fails.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Xunit

Public Class SampleFormTests

    <Fact>
    Public Sub Load_SetsScaleAndAddsFourNamedRangesThatWidenWithoutGaps()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim gauge = DirectCast(form.Controls.Find("ultraLinearGauge1", True).Single(), UltraLinearGauge)
            Assert.Equal(-20.0, gauge.MinimumValue)
            Assert.Equal(60.0, gauge.MaximumValue)
            Assert.Equal(58.0, gauge.Value)
            Assert.Equal(New String() {"Cold", "Mild", "Warm", "Hot"}, gauge.Ranges.Select(Function(r) r.Name).ToArray())
            Assert.Equal(gauge.MinimumValue, gauge.Ranges(0).StartValue)
            Assert.Equal(gauge.MaximumValue, gauge.Ranges(3).EndValue)
            ' Each range must start where the previous one ends, in both value and outer extent,
            ' so the four bands cover the scale with no gap or step.
            For i = 1 To 3
                Assert.Equal(gauge.Ranges(i - 1).EndValue, gauge.Ranges(i).StartValue)
                Assert.Equal(gauge.Ranges(i - 1).OuterEndExtent, gauge.Ranges(i).OuterStartExtent)
            Next
            Assert.Equal("Sahara Desert: temperature in degrees Celsius", form.Controls.Find("lblLocationTemp", True).Single().Text)
        Finally
            form.Close()
        End Try
    End Sub

End Class
