' Tests a polar chart form whose trackbars and check boxes each drive one property of the angle
' axis at Axes(0) or of the radius axis at Axes(1), with a label echoing each slider. Every test
' gets a fresh form that is shown, pumped once and closed on Dispose. The chart is a private field
' read by reflection, and controls are found by name anywhere in the control tree. The theory
' table pairs each slider with the axis property it sets, the double that its value should yield
' and the label text that reports it.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.DataVisualization
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Xunit

Public Class SampleFormTests
    Implements IDisposable

    Private ReadOnly form As New SampleForm()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    Private ReadOnly Property Chart As UltraDataChart
        Get
            ' Reads the form's non-public DataChart field; the tests rely on the axis order angle
            ' first, radius second.
            Return DirectCast(GetType(SampleForm).GetField("DataChart", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), UltraDataChart)
        End Get
    End Property

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Load_BuildsThePolarChart_FromTheSliderValues()
        Dim angle = DirectCast(Chart.Axes(0), NumericAngleAxis)
        Dim radius = DirectCast(Chart.Axes(1), NumericRadiusAxis)

        Assert.Equal(2, Chart.Series.OfType(Of PolarSplineSeries)().Count())
        Assert.Equal(480.0, angle.MaximumValue)
        ' The angle axis is expected to cross at the radius axis itself, not at a copy.
        Assert.Same(radius, angle.CrossingAxis)
        ' The precision of 6 compares to six decimal places, because fractional extent scales need
        ' not be exact in binary.
        Assert.Equal(0.7, radius.RadiusExtentScale, 6)
        Assert.Equal(0.2, radius.InnerRadiusExtentScale, 6)
        Assert.Equal("Radius Extent = 0.7", Find(Of UltraLabel)("lblRadiusExtent").Text)
        Assert.Equal("Polar Axes", form.Text)
    End Sub

    ''' <summary>
    ''' Most sliders map one to one, but the two extent sliders count in tenths, so a value of 9
    ''' expects 0.9 and 4 expects 0.4.
    ''' </summary>
    <Theory>
    <InlineData("utbAngleMin", 0, "MinimumValue", 60, 60.0, "lblAngleMin", "Min = 60")>
    <InlineData("utbAngleMax", 0, "MaximumValue", 300, 300.0, "lblAngleMax", "Max = 300")>
    <InlineData("utbAngleInterval", 0, "Interval", 45, 45.0, "lblAngleInterval", "Interval = 45")>
    <InlineData("utbAngleOffset", 0, "StartAngleOffset", 90, 90.0, "lblAngleOffset", "Angle Offset = 90")>
    <InlineData("utbAngleCrossingValue", 0, "CrossingValue", 60, 60.0, "lblAngleCrossingValue", "Crossing Value = 60")>
    <InlineData("utbRadiusMin", 1, "MinimumValue", 20, 20.0, "lblRadiusMin", "Min = 20")>
    <InlineData("utbRadiusMax", 1, "MaximumValue", 110, 110.0, "lblRadiusMax", "Max = 110")>
    <InlineData("utbRadiusInterval", 1, "Interval", 40, 40.0, "lblRadiusInterval", "Interval = 40")>
    <InlineData("utbRadiusExtent", 1, "RadiusExtentScale", 9, 0.9, "lblRadiusExtent", "Radius Extent = 0.9")>
    <InlineData("utbRadiusInnerExtent", 1, "InnerRadiusExtentScale", 4, 0.4, "lblRadiusInnerExtent", "Inner Radius Extent = 0.4")>
    <InlineData("utbRadiusCrossingValue", 1, "CrossingValue", 300, 300.0, "lblRadiusCrossingValue", "Crossing Value = 300")>
    Public Sub MovingASlider_SetsItsAxisAndLabel(slider As String, axisIndex As Integer, propertyName As String, value As Integer, expected As Double, label As String, text As String)
        ' The assertions follow at once, so the form must apply the change while the Value setter
        ' runs.
        Find(Of UltraTrackBar)(slider).Value = value

        Dim axis = Chart.Axes(axisIndex)
        ' Reading the property by name lets one theory cover both axis types; CDbl makes each
        ' value comparable as a double.
        Assert.Equal(expected, CDbl(axis.GetType().GetProperty(propertyName).GetValue(axis)), 6)
        Assert.Equal(text, Find(Of UltraLabel)(label).Text)
    End Sub

    <Theory>
    <InlineData("chkAngleInvertedAxis", 0)>
    <InlineData("chkRadiusInvertedAxis", 1)>
    Public Sub InvertedAxisBox_InvertsItsAxis(box As String, axisIndex As Integer)
        ' Checking and then unchecking proves that the box sets IsInverted in both directions, not
        ' only once.
        Find(Of UltraCheckEditor)(box).Checked = True

        Assert.True(Chart.Axes(axisIndex).IsInverted)

        Find(Of UltraCheckEditor)(box).Checked = False

        Assert.False(Chart.Axes(axisIndex).IsInverted)
    End Sub

    <Fact>
    Public Sub ResetZoom_ShowsTheWholeChart()
        ' Only the horizontal window scale is changed, and the button must bring it back to 1.0.
        Chart.WindowScaleHorizontal = 0.3

        Find(Of UltraButton)("btnResetZoom").PerformClick()

        Assert.Equal(1.0, Chart.WindowScaleHorizontal)
    End Sub

End Class
