' Tests the samples form's gauge, found two levels below PanelCenter, and its controls, found by
' name. On load, needle dragging must be on and unconstrained, with three ranges and a 1500 ms
' transition matching the trackbar's 15. The trackbar and check boxes then drive those gauge
' properties.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SamplesFormTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Shared Function Gauge(form As Form) As UltraRadialGauge
        ' Only the children of PanelCenter's children are searched, and Single requires exactly
        ' one gauge there.
        Return form.Controls.Find("PanelCenter", True).Single().Controls.Cast(Of Control)() _
            .SelectMany(Function(c) c.Controls.Cast(Of Control)()).OfType(Of UltraRadialGauge)().Single()
    End Function

    <Fact>
    Public Sub Load_PutsADraggableGaugeWithThreeRangesInTheCenter()
        Using form As New SamplesForm()
            form.Show()
            Dim g = Gauge(form)
            Assert.True(g.IsNeedleDraggingEnabled)
            Assert.False(g.IsNeedleDraggingConstrained)
            Assert.Equal({0.0, 3, 7}, g.Ranges.Select(Function(r) r.StartValue))
            Assert.Equal(1500, g.TransitionDuration)
            Assert.Equal(15, Find(Of UltraTrackBar)(form, "utbTransitionDuration").Value)
        End Using
    End Sub

    <Fact>
    Public Sub TransitionTrackBar_SetsTheDurationInTenthsOfASecond()
        Using form As New SamplesForm()
            form.Show()
            Find(Of UltraTrackBar)(form, "utbTransitionDuration").Value = 4
            ' A trackbar value of 4 gives 400 ms, the same factor of 100 as 15 to 1500 at load.
            Assert.Equal(400, Gauge(form).TransitionDuration)
        End Using
    End Sub

    <Fact>
    Public Sub CheckBoxes_AllowAndConstrainNeedleDragging()
        Using form As New SamplesForm()
            form.Show()
            Dim g = Gauge(form)
            Find(Of UltraCheckEditor)(form, "chkAllowNeedleDragging").Checked = False
            Assert.False(g.IsNeedleDraggingEnabled)
            Find(Of UltraCheckEditor)(form, "chkConstrainNeedle").Checked = True
            Assert.True(g.IsNeedleDraggingConstrained)
        End Using
    End Sub

End Class
