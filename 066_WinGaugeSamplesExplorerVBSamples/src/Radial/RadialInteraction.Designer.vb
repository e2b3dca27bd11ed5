Namespace Radial
Partial Class RadialInteraction
    Inherits System.Windows.Forms.Form

    Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge
    Private ultraLabel2 As Infragistics.Win.Misc.UltraLabel

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RadialInteraction))
        Dim RadialGauge1 As Infragistics.UltraGauge.Resources.RadialGauge = New Infragistics.UltraGauge.Resources.RadialGauge()
        Dim RadialGradientBrushElement1 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement()
        Dim RadialGaugeScale1 As Infragistics.UltraGauge.Resources.RadialGaugeScale = New Infragistics.UltraGauge.Resources.RadialGaugeScale()
        Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim RadialGaugeNeedle1 As Infragistics.UltraGauge.Resources.RadialGaugeNeedle = New Infragistics.UltraGauge.Resources.RadialGaugeNeedle()
        Dim RadialGradientBrushElement2 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement()
        Dim SolidFillBrushElement3 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Me.ultraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.SuspendLayout()
        '
        'ultraGauge1
        '
        resources.ApplyResources(Me.ultraGauge1, "ultraGauge1")
        RadialGradientBrushElement1.CenterColor = System.Drawing.Color.WhiteSmoke
        RadialGradientBrushElement1.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement1.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement1.FocusScales = CType(resources.GetObject("RadialGradientBrushElement1.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement1.SurroundColor = System.Drawing.Color.MidnightBlue
        RadialGauge1.Dial.BrushElements.Add(RadialGradientBrushElement1)
        RadialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black
        RadialGaugeScale1.Axes.Add(NumericAxis1)
        RadialGaugeScale1.EndAngle = 450.0R
        SolidFillBrushElement1.Color = System.Drawing.Color.White
        RadialGaugeScale1.Labels.BrushElements.Add(SolidFillBrushElement1)
        RadialGaugeScale1.Labels.Font = New System.Drawing.Font("Arial", 40.0!)
        RadialGaugeScale1.Labels.PreTerminal = 1.0R
        SolidFillBrushElement2.Color = System.Drawing.Color.Black
        RadialGaugeScale1.Labels.Shadow.BrushElements.Add(SolidFillBrushElement2)
        RadialGaugeScale1.Labels.Shadow.Depth = 1
        RadialGaugeScale1.Labels.SpanMaximum = 20.0R
        RadialGaugeNeedle1.AllowDrag = True
        RadialGradientBrushElement2.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement2.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement2.FocusScales = CType(resources.GetObject("RadialGradientBrushElement2.FocusScales"), System.Drawing.PointF)
        RadialGaugeNeedle1.Anchor.BrushElements.Add(RadialGradientBrushElement2)
        RadialGaugeNeedle1.Anchor.StrokeElement.Color = System.Drawing.Color.MidnightBlue
        RadialGaugeNeedle1.BackAnchor.BrushElements.Add(SolidFillBrushElement3)
        SimpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(150, 255, 255, 0)
        SimpleGradientBrushElement1.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.Vertical
        SimpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(150, 150, 150, 0)
        RadialGaugeNeedle1.BrushElements.Add(SimpleGradientBrushElement1)
        RadialGaugeNeedle1.MidWidth = 15.0R
        RadialGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Black
        RadialGaugeNeedle1.Value = 2.3R
        RadialGaugeScale1.Markers.Add(RadialGaugeNeedle1)
        RadialGaugeScale1.StartAngle = 90.0R
        RadialGauge1.Scales.Add(RadialGaugeScale1)
        Me.ultraGauge1.Gauges.Add(RadialGauge1)
        Me.ultraGauge1.Name = "ultraGauge1"
        '
        'ultraLabel1
        '
        resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
        Me.ultraLabel1.Name = "ultraLabel1"
        '
        'ultraLabel2
        '
        resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
        Me.ultraLabel2.Name = "ultraLabel2"
        '
        'RadialInteraction
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.ultraGauge1)
        Me.Controls.Add(Me.ultraLabel2)
        Me.Controls.Add(Me.ultraLabel1)
        Me.Name = "RadialInteraction"
        Me.ResumeLayout(False)
    End Sub
End Class
End Namespace
