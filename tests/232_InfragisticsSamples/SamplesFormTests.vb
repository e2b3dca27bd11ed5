' Tests the needle settings of SamplesForm's radial gauge: what load sets, how the editors push
' values into the gauge, what the reset button restores, and whether the reset button draws its
' caption. Find and FindGauge are Friend Shared so that other test classes in this project can
' reuse them. Track bar values act as percentages that the gauge receives as ratios, so 25 becomes
' 0.25 and 10 becomes 0.1.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Friend Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' Single throws when the name is missing or occurs twice, so a renamed control fails here
        ' rather than later through a null.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Friend Shared Function FindGauge(parent As Control) As UltraRadialGauge
        ' The search is depth first: each child is tried itself, then its subtree, and the first
        ' gauge found is returned. The result is Nothing when there is no gauge anywhere.
        For Each child As Control In parent.Controls
            Dim gauge = TryCast(child, UltraRadialGauge)
            If gauge Is Nothing Then gauge = FindGauge(child)
            If gauge IsNot Nothing Then Return gauge
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub Load_SetsTheStartingNeedle()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim gauge = FindGauge(form)
            Assert.Equal(60.0, gauge.Value)
            ' Doubles are compared to 6 decimal places.
            Assert.Equal(0.48, gauge.NeedleEndExtent, 6)
            Assert.Equal(RadialGaugeNeedleShape.Needle, gauge.NeedleShape)
            Assert.Equal(RadialGaugePivotShape.CircleOverlay, gauge.NeedlePivotShape)
            ' The end width slider stays hidden while the shape is Needle; picking
            ' TrapezoidWithBulb shows it.
            Assert.False(Find(Of UltraTrackBar)(form, "utbEndWidthRatio").Visible)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Editors_SetTheNeedle_AndZeroOrNoColorResetsTheSetting()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim gauge = FindGauge(form)
            Find(Of UltraTrackBar)(form, "utbStartExtent").Value = 25
            Assert.Equal(0.25, gauge.NeedleStartExtent, 6)
            ' The ratio is set directly to 0.7 first, so the slider's 10 must overwrite it rather
            ' than match by chance.
            gauge.NeedleStartWidthRatio = 0.7
            Find(Of UltraTrackBar)(form, "utbStartWidthRatio").Value = 10
            Assert.Equal(0.1, gauge.NeedleStartWidthRatio, 6)
            Find(Of UltraTrackBar)(form, "utbStartWidthRatio").Value = 0
            ' A slider at zero gives exactly 0.0.
            Assert.Equal(0.0, gauge.NeedleStartWidthRatio)

            Find(Of UltraComboEditor)(form, "cboNeedleShape").Value = RadialGaugeNeedleShape.TrapezoidWithBulb
            Assert.Equal(RadialGaugeNeedleShape.TrapezoidWithBulb, gauge.NeedleShape)
            Assert.True(Find(Of UltraTrackBar)(form, "utbEndWidthRatio").Visible)

            Find(Of UltraColorPicker)(form, "ucpNeedleBrush").Color = Color.Red
            ' Picking a color gives the gauge a brush; only its presence is checked.
            Assert.NotNull(gauge.NeedleBrush)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetButton_PutsTheStartingValuesBack()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim gauge = FindGauge(form)
            Find(Of UltraTrackBar)(form, "utbNeedleValue").Value = 20
            Find(Of UltraComboEditor)(form, "cboNeedleShape").Value = RadialGaugeNeedleShape.Rectangle
            Find(Of UltraColorPicker)(form, "ucpPivotBrush").Color = Color.Blue
            ' PerformClick runs the reset handler synchronously. Afterwards the value is back to
            ' 60, the shape back to Needle and the pivot brush back to Nothing.
            Find(Of UltraButton)(form, "btnResetToOriginalValues").PerformClick()
            Assert.Equal(60.0, gauge.Value)
            Assert.Equal(RadialGaugeNeedleShape.Needle, gauge.NeedleShape)
            Assert.Null(gauge.NeedlePivotBrush)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ResetButton_ShowsItsCaption_ThoughOnly21PixelsHigh()
        Dim form As New SamplesForm()
        Try
            form.Show()
            Dim button = Find(Of UltraButton)(form, "btnResetToOriginalValues")
            Assert.Equal(21, button.Height)
            Using face As New Bitmap(button.Width, button.Height)
                button.DrawToBitmap(face, button.ClientRectangle)
                Dim dark = 0
                ' The scan skips a 4-pixel margin so the border is not counted; more than 20 dark
                ' pixels inside it counts as text.
                For x = 4 To face.Width - 5
                    For y = 4 To face.Height - 5
                        If face.GetPixel(x, y).GetBrightness() < 0.3 Then dark += 1
                    Next
                Next
                Assert.True(dark > 20, "no text drawn on the button's face")
            End Using
        Finally
            form.Close()
        End Try
    End Sub

End Class
