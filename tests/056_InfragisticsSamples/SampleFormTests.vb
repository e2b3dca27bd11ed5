' Tests for a sample form holding a funnel chart. Each test shows a new form, finds controls by
' name, changes trackbar values or a check editor, and asserts on the chart's data source, its two
' Bezier control points, or whether the sliders are enabled. The form is closed in Finally so a
' failed assertion does not leave it open for the next test.
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    ''' <summary>
    ''' The search also looks inside nested containers (second argument True). Single fails when a
    ''' name matches no control or several, so a renamed or duplicated control fails right here.
    ''' DirectCast throws when the control is not a T.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BindsFiveStages_AndSetsControlPointsFromSliders()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraFunnelChart)(form, "UltraFunnelChart1")
            Dim data = DirectCast(chart.DataSource, TestData)
            Assert.Equal(5, data.Count)
            Assert.Equal("Impressions", data(0).Label)
            Assert.Equal(500.0, data(4).Value)
            ' The points are doubles, so they are compared to five decimal places. In the next
            ' test a slider value of 9 gives 0.9, so each coordinate is a tenth of a slider value;
            ' these expectations then mean starting slider positions of 3, 3, 7 and 4.
            Assert.Equal(0.3, chart.UpperBezierControlPoint.X, 5)
            Assert.Equal(0.3, chart.UpperBezierControlPoint.Y, 5)
            Assert.Equal(0.7, chart.LowerBezierControlPoint.X, 5)
            Assert.Equal(0.4, chart.LowerBezierControlPoint.Y, 5)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Sliders_MoveOnlyTheirOwnControlPoint()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraFunnelChart)(form, "UltraFunnelChart1")
            ' Only the upper point's Y should move to 0.9. The lower point's Y staying at its
            ' loaded 0.4 shows the two Y sliders do not share one handler.
            Find(Of UltraTrackBar)(form, "slider1Y").Value = 9
            Assert.Equal(0.9, chart.UpperBezierControlPoint.Y, 5)
            Assert.Equal(0.4, chart.LowerBezierControlPoint.Y, 5)

            ' slider2X drives the lower point's X: a value of 1 gives 0.1, while the upper X keeps
            ' its loaded 0.3.
            Find(Of UltraTrackBar)(form, "slider2X").Value = 1
            Assert.Equal(0.1, chart.LowerBezierControlPoint.X, 5)
            Assert.Equal(0.3, chart.UpperBezierControlPoint.X, 5)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BezierCheckBox_TurnsCurveAndSlidersOff()
        Dim form As New SampleForm()
        Try
            form.Show()
            Dim chart = Find(Of UltraFunnelChart)(form, "UltraFunnelChart1")
            Dim check = Find(Of UltraCheckEditor)(form, "cbUseBezierCurve")
            ' Unchecking turns UseBezierCurve off and disables the sliders; slider1X and slider2Y
            ' are sampled for this. Checking it again must both turn the curve back on and enable
            ' slider2Y.
            check.Checked = False
            Assert.False(chart.UseBezierCurve)
            Assert.False(Find(Of UltraTrackBar)(form, "slider1X").Enabled)
            Assert.False(Find(Of UltraTrackBar)(form, "slider2Y").Enabled)
            check.Checked = True
            Assert.True(chart.UseBezierCurve)
            Assert.True(Find(Of UltraTrackBar)(form, "slider2Y").Enabled)
        Finally
            form.Close()
        End Try
    End Sub

End Class
