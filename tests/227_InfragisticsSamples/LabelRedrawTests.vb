' A test that handles the gauge's Invalidated event and expects each label slider change to raise
' it at once, using the helpers shared from SamplesFormTests.
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

''' <summary>Moving the Label Interval or Label Extent slider redraws the gauge at once.</summary>
Public Class LabelRedrawTests

    <Fact>
    Public Sub LabelSliders_RedrawTheGaugeAtOnce()
        Using form As New SamplesForm()
            form.Show()
            Application.DoEvents()
            Dim gauge = SamplesFormTests.FindGauge(form)
            Dim redrawn = False
            ' The flag is cleared between the two slider changes, so each assert covers only one
            ' slider.
            AddHandler gauge.Invalidated, Sub() redrawn = True
            SamplesFormTests.Find(Of UltraTrackBar)(form, "utbLabelInterval").Value = 30
            Assert.True(redrawn)
            redrawn = False
            SamplesFormTests.Find(Of UltraTrackBar)(form, "utbLabelExtent").Value = 40
            Assert.True(redrawn)
            form.Close()
        End Using
    End Sub

End Class
