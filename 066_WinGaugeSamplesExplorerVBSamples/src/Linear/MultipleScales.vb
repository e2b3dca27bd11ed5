' Builds a vertical linear gauge in code with two scales drawn over the same length. Each scale
' has its own range, and the scales place their labels and tickmarks on opposite sides. A bar
' marker is attached to the first scale only. Two percent-positioned box annotations label the two
' sides with resource strings.
Imports Infragistics.UltraGauge.Resources

Namespace Linear
Partial Public Class MultipleScales
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub MultipleScales_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim gauge = ultraGauge1.Gauges.AddLinearGauge()

        gauge.Orientation = LinearOrientation.Vertical
        Dim linearScale1 = New LinearGaugeScale()
        Dim linearScale2 = New LinearGaugeScale()
        gauge.Scales.Add(linearScale1)
        gauge.Scales.Add(linearScale2)

        ' Both scales use the same 20–80 extent, so they run along the same stretch of the gauge
        ' and can be read side by side.
        linearScale1.StartExtent = 20
        linearScale1.EndExtent = 80

        linearScale2.StartExtent = 20
        linearScale2.EndExtent = 80

        ' Both axes start at -40, so their bottoms line up. The first scale covers 160 units and
        ' the second covers 90 units over the same length, so their steps are spaced differently.
        linearScale1.Axis = New NumericAxis(-40, 120, 20)
        linearScale2.Axis = New NumericAxis(-40, 50, 10)

        ' Labels at 25 and 75 put the two label sets on opposite sides. The tickmarks at 30–40 and
        ' 60–70 sit just inside their own scale's labels.
        linearScale1.Labels.Extent = 25
        linearScale2.Labels.Extent = 75

        linearScale1.Labels.BrushElement = New SolidFillBrushElement(Color.Black)
        linearScale2.Labels.BrushElement = New SolidFillBrushElement(Color.Black)

        linearScale1.MajorTickmarks.StrokeElement.Color = Color.Black
        linearScale2.MajorTickmarks.StrokeElement.Color = Color.Black
        linearScale1.MajorTickmarks.StartExtent = 30
        linearScale1.MajorTickmarks.EndExtent = 40
        linearScale2.MajorTickmarks.StartExtent = 60
        linearScale2.MajorTickmarks.EndExtent = 70


        ' The marker belongs to the first scale, so its value of 72 is read against that scale's
        ' -40 to 120 axis.
        Dim marker = linearScale1.Markers.AddBarMarker()
        marker.BrushElement = New SolidFillBrushElement(Color.Red)
        marker.BulbSpan = 20
        marker.Value = 72.0

        marker.Background.BrushElement = New SolidFillBrushElement(Color.White)
        marker.StrokeElement.Color = Color.Black
        marker.Background.StrokeElement.Color = Color.Black

        Dim boxAnnotation = New BoxAnnotation()
        Dim boxAnnotation2 = New BoxAnnotation()

        boxAnnotation.BoundsMeasure = Measure.Percent
        ' With Percent measure, these bounds cover the top 20% of the gauge. This box takes the
        ' left 40% and the second box takes the right 40%, matching the sides where each scale's
        ' labels sit.
        boxAnnotation.Bounds = New Rectangle(0, 0, 40, 20)
        boxAnnotation2.BoundsMeasure = Measure.Percent
        boxAnnotation2.Bounds = New Rectangle(60, 0, 40, 20)
        boxAnnotation.Label.BrushElement = New SolidFillBrushElement(Color.Black)
        boxAnnotation.Label.FormatString = My.Resources.Fahrenheit

        boxAnnotation2.Label.BrushElement = New SolidFillBrushElement(Color.Black)
        boxAnnotation2.Label.FormatString = My.Resources.Celsius

        ultraGauge1.Annotations.Add(boxAnnotation)
        ultraGauge1.Annotations.Add(boxAnnotation2)
    End Sub
End Class
End Namespace
