' Tests the radial pie chart sample by moving its sliders, check boxes and reset button and
' reading back the chart's angle and radius axes. Run shows a fresh form and hands each test the
' chart and its two axes, taken from fixed positions in the axis list. Slide and Label reach a
' named slider or label through the utb and lbl prefixes. The angle sliders and the radius range
' sliders pass their values through as they are, while the two radius extent sliders hold tenths.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

    ''' <summary>
    ''' Reads a non-public instance property by name; GetProperty returns Nothing for an unknown
    ''' name, which makes the call fail with NullReferenceException.
    ''' </summary>
    Private Shared Function Member(Of T)(form As Form, name As String) As T
        Return DirectCast(form.GetType().GetProperty(name, Flags).GetValue(form, Nothing), T)
    End Function

    ''' <summary>
    ''' After Show and pumping pending messages, the private DataChart field is read and its first
    ''' axis is cast to CategoryAngleAxis and its second to NumericRadiusAxis; if the axes were in
    ''' the other order, the cast would throw InvalidCastException. The form is closed even when the
    ''' test throws.
    ''' </summary>
    Private Shared Sub Run(test As Action(Of SampleForm, UltraDataChart, CategoryAngleAxis, NumericRadiusAxis))
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim chart = DirectCast(GetType(SampleForm).GetField("DataChart", Flags).GetValue(form), UltraDataChart)
            test(form, chart, DirectCast(chart.Axes(0), CategoryAngleAxis), DirectCast(chart.Axes(1), NumericRadiusAxis))
        Finally
            form.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Controls follow a naming pattern, so "RadiusMax" sets the slider utbRadiusMax, and Label
    ''' with the same name reads lblRadiusMax.
    ''' </summary>
    Private Shared Sub Slide(form As SampleForm, name As String, value As Integer)
        Member(Of UltraTrackBar)(form, "utb" & name).Value = value
    End Sub

    Private Shared Function Label(form As SampleForm, name As String) As String
        Return Member(Of UltraLabel)(form, "lbl" & name).Text
    End Function

    <Fact>
    Public Sub Load_BuildsThePieOnCrossedAxes_FromTheSliderStartValues()
        Run(Sub(form, chart, angle, radius)
                Dim series = DirectCast(chart.Series.Single(), RadialPieSeries)
                Assert.Same(angle, series.AngleAxis)
                Assert.Same(radius, series.ValueAxis)
                Assert.Same(radius, angle.CrossingAxis)
                Assert.Same(angle, radius.CrossingAxis)
                ' Because the extent sliders hold tenths, the start values 0.8 and 0.2 correspond
                ' to sliders at 8 and 2.
                Assert.Equal(150.0, radius.MaximumValue)
                Assert.Equal(0.8, radius.RadiusExtentScale)
                Assert.Equal(0.2, radius.InnerRadiusExtentScale)
                ' The label shows the fraction in the current culture's number format, so the
                ' expected text uses ToString rather than a literal.
                Assert.Equal("Radius Extent = " & 0.8.ToString(), Label(form, "RadiusExtent"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ResetZoomButton_ShowsTheWholePlotAgain()
        Run(Sub(form, chart, angle, radius)
                chart.WindowScaleHorizontal = 0.5
                Member(Of UltraButton)(form, "btnResetZoom").PerformClick()
                Assert.Equal(1.0, chart.WindowScaleHorizontal)
            End Sub)
    End Sub

    <Fact>
    Public Sub AngleSliders_SetIntervalOffsetAndCrossing_AndTheirLabels()
        Run(Sub(form, chart, angle, radius)
                ' The angle sliders pass their values through unchanged: 5 sets an Interval of
                ' 5.0, and 90 sets a StartAngleOffset of 90.0.
                Slide(form, "AngleInterval", 5)
                Assert.Equal(5.0, angle.Interval)
                Assert.Equal("Interval = 5", Label(form, "AngleInterval"))
                Slide(form, "AngleOffset", 90)
                Assert.Equal(90.0, angle.StartAngleOffset)
                Assert.Equal("Angle Offset = 90", Label(form, "AngleOffset"))
                Slide(form, "AngleCrossingValue", 40)
                Assert.Equal(40.0, angle.CrossingValue)
            End Sub)
    End Sub

    <Fact>
    Public Sub RadiusRangeSliders_SetMinMaxIntervalAndCrossing()
        Run(Sub(form, chart, angle, radius)
                Slide(form, "RadiusMin", 20)
                Slide(form, "RadiusMax", 120)
                Slide(form, "RadiusInterval", 30)
                ' All four sliders are set before any assertion, so each value must survive the
                ' later slides; the crossing value of 180 is stored as given even though it lies
                ' above the maximum of 120.
                Slide(form, "RadiusCrossingValue", 180)
                Assert.Equal(20.0, radius.MinimumValue)
                Assert.Equal(120.0, radius.MaximumValue)
                Assert.Equal(30.0, radius.Interval)
                Assert.Equal(180.0, radius.CrossingValue)
                Assert.Equal("Max = 120", Label(form, "RadiusMax"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RadiusExtentSliders_TurnTenthsIntoFractions()
        Run(Sub(form, chart, angle, radius)
                ' These two sliders hold tenths: 6 becomes 0.6 and 4 becomes 0.4.
                Slide(form, "RadiusExtent", 6)
                Slide(form, "RadiusInnerExtent", 4)
                Assert.Equal(0.6, radius.RadiusExtentScale)
                Assert.Equal(0.4, radius.InnerRadiusExtentScale)
                Assert.Equal("Radius Inner Extent = " & 0.4.ToString(), Label(form, "RadiusInnerExtent"))
            End Sub)
    End Sub

    <Fact>
    Public Sub InvertedChecks_InvertTheirOwnAxis()
        Run(Sub(form, chart, angle, radius)
                ' The radius axis is checked to stay uninverted after the angle box is ticked,
                ' before the radius box is ticked in turn.
                Member(Of UltraCheckEditor)(form, "chkAngleInvertedAxis").Checked = True
                Assert.True(angle.IsInverted)
                Assert.False(radius.IsInverted)
                Member(Of UltraCheckEditor)(form, "chkRadiusInverstedAxis").Checked = True
                Assert.True(radius.IsInverted)
            End Sub)
    End Sub

End Class
