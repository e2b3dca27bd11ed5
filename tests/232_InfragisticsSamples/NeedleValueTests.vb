Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

''' <summary>With no scale set, the gauge's default scale (0-100) holds the Needle Value slider's values, so 50 points the needle straight up (the scale runs from 135 degrees clockwise over the top to 45).</summary>
Public Class NeedleValueTests

    <Fact>
    Public Sub NeedleValueSlider_TurnsTheNeedleToTheValueOnTheDefaultScale()
        Using form As New SamplesForm()
            form.Show()
            Application.DoEvents()
            Dim gauge = SamplesFormTests.FindGauge(form)
            SamplesFormTests.Find(Of UltraTrackBar)(form, "utbNeedleValue").Value = 50
            Using face As New Bitmap(gauge.Width, gauge.Height)
                gauge.DrawToBitmap(face, gauge.ClientRectangle)
                Dim radius = Math.Min(gauge.Width, gauge.Height) / 2.0F - 4
                Assert.True(face.GetPixel(gauge.Width \ 2, CInt(gauge.Height / 2.0F - radius * 0.4F)).GetBrightness() < 0.3, "no needle straight up from the pivot")
            End Using
            form.Close()
        End Using
    End Sub

End Class
