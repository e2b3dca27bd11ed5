Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Timers
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.UltraGauge.Resources
Namespace Radial
	Partial Class RadialPrecision
		''' <summary>
		''' Required designer variable.
		''' </summary>
		Private components As System.ComponentModel.IContainer = Nothing

		''' <summary>
		''' Clean up any resources being used.
		''' </summary>
		''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
		Protected Overrides Sub Dispose(disposing As Boolean)
			If disposing AndAlso (Not components Is Nothing) Then
				components.Dispose()
			End If
			MyBase.Dispose(disposing)
		End Sub

		#Region "Windows Form Designer generated code"

		''' <summary>
		''' Required method for Designer support - do not modify
		''' the contents of this method with the code editor.
		''' </summary>
		Private Sub InitializeComponent()
			Me.components = New System.ComponentModel.Container()
			Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(RadialPrecision))
            Dim radialGauge1 As New Infragistics.UltraGauge.Resources.RadialGauge()
            Dim radialGradientBrushElement1 As New Infragistics.UltraGauge.Resources.RadialGradientBrushElement()
            Dim radialGaugeScale1 As New Infragistics.UltraGauge.Resources.RadialGaugeScale()
            Dim numericAxis1 As New Infragistics.UltraGauge.Resources.NumericAxis()
            Dim solidFillBrushElement1 As New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
            Dim solidFillBrushElement2 As New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
            Dim solidFillBrushElement3 As New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
            Dim radialGaugeNeedle1 As New Infragistics.UltraGauge.Resources.RadialGaugeNeedle()
            Dim radialGradientBrushElement2 As New Infragistics.UltraGauge.Resources.RadialGradientBrushElement()
            Dim solidFillBrushElement4 As New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
            Dim simpleGradientBrushElement1 As New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
            Me.ultraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge()
            Me.ultraLabel1 = New Infragistics.Win.Misc.UltraLabel()
            Me.ultraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
            Me.ultraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.timer1 = New System.Windows.Forms.Timer(Me.components)
            Me.ultraLabel2 = New Infragistics.Win.Misc.UltraLabel()
            CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.ultraGroupBox1.SuspendLayout()
            CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'ultraGauge1
            '
            resources.ApplyResources(Me.ultraGauge1, "ultraGauge1")


            radialGradientBrushElement1.CenterColor = System.Drawing.Color.WhiteSmoke
            radialGradientBrushElement1.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement1.CenterPoint"), PointF)
            radialGradientBrushElement1.FocusScales = CType(resources.GetObject("RadialGradientBrushElement1.FocusScales"), PointF)
            radialGradientBrushElement1.SurroundColor = System.Drawing.Color.MidnightBlue
            radialGauge1.Dial.BrushElements.Add(radialGradientBrushElement1)
            radialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.Black
            numericAxis1.EndValue = 100.0R
            numericAxis1.TickmarkInterval = 10.0R
            radialGaugeScale1.Axes.Add(numericAxis1)
            radialGaugeScale1.EndAngle = 450.0R
            solidFillBrushElement1.Color = System.Drawing.Color.White
            radialGaugeScale1.Labels.BrushElements.Add(solidFillBrushElement1)
            radialGaugeScale1.Labels.Font = New System.Drawing.Font("Arial", 40.0F)
            radialGaugeScale1.Labels.PreTerminal = 1.0R
            solidFillBrushElement2.Color = System.Drawing.Color.Black
            radialGaugeScale1.Labels.Shadow.BrushElements.Add(solidFillBrushElement2)
            radialGaugeScale1.Labels.Shadow.Depth = 1
            radialGaugeScale1.Labels.SpanMaximum = 20.0R
            solidFillBrushElement3.Color = System.Drawing.Color.White
            radialGaugeScale1.MajorTickmarks.BrushElements.Add(solidFillBrushElement3)
            radialGaugeScale1.MajorTickmarks.EndWidth = 4
            radialGaugeScale1.MajorTickmarks.Frequency = 0.5R
            radialGaugeScale1.MajorTickmarks.StartExtent = 95.0R
            radialGradientBrushElement2.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement2.CenterPoint"), PointF)
            radialGradientBrushElement2.FocusScales = CType(resources.GetObject("RadialGradientBrushElement2.FocusScales"), PointF)
            radialGaugeNeedle1.Anchor.BrushElements.Add(radialGradientBrushElement2)
            radialGaugeNeedle1.Anchor.StrokeElement.Color = System.Drawing.Color.MidnightBlue
            radialGaugeNeedle1.BackAnchor.BrushElements.Add(solidFillBrushElement4)
            simpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
            simpleGradientBrushElement1.GradientStyle = CType(2, Infragistics.UltraGauge.Resources.Gradient)
            simpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(0, Byte), Integer))
            radialGaugeNeedle1.BrushElements.Add(simpleGradientBrushElement1)
            radialGaugeNeedle1.MidWidth = 5.0R
            radialGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Black
            radialGaugeNeedle1.Value = 0
            radialGaugeScale1.Markers.Add(radialGaugeNeedle1)
            radialGaugeScale1.MinorTickmarks.EndWidth = 1
            radialGaugeScale1.MinorTickmarks.Frequency = 0.1R
            radialGaugeScale1.MinorTickmarks.StartExtent = 95.0R
            radialGaugeScale1.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.White
            radialGaugeScale1.StartAngle = 90.0R
            radialGauge1.Scales.Add(radialGaugeScale1)
            Me.ultraGauge1.Gauges.Add(radialGauge1)

            Me.ultraGauge1.Name = "ultraGauge1"
            '
            'ultraLabel1
            '
            resources.ApplyResources(Me.ultraLabel1, "ultraLabel1")
            Me.ultraLabel1.Name = "ultraLabel1"
            '
            'ultraGroupBox1
            '
            Me.ultraGroupBox1.Controls.Add(Me.ultraNumericEditor1)
            resources.ApplyResources(Me.ultraGroupBox1, "ultraGroupBox1")
            Me.ultraGroupBox1.Name = "ultraGroupBox1"
            '
            'ultraNumericEditor1
            '
            resources.ApplyResources(Me.ultraNumericEditor1, "ultraNumericEditor1")
            Me.ultraNumericEditor1.MaxValue = 5
            Me.ultraNumericEditor1.MinValue = 0
            Me.ultraNumericEditor1.Name = "ultraNumericEditor1"
            Me.ultraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
            Me.ultraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
            Me.ultraNumericEditor1.Value = 1.0R
            '
            'timer1
            '
            Me.timer1.Enabled = True
            '
            'ultraLabel2
            '
            resources.ApplyResources(Me.ultraLabel2, "ultraLabel2")
            Me.ultraLabel2.Name = "ultraLabel2"
            '
            'RadialPrecision
            '
            resources.ApplyResources(Me, "$this")
            Me.Controls.Add(Me.ultraGauge1)
            Me.Controls.Add(Me.ultraGroupBox1)
            Me.Controls.Add(Me.ultraLabel1)
            Me.Controls.Add(Me.ultraLabel2)
            Me.Name = "RadialPrecision"
            CType(Me.ultraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ultraGroupBox1.ResumeLayout(False)
            Me.ultraGroupBox1.PerformLayout()
            CType(Me.ultraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        #End Region

        Private ultraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge
        Private ultraLabel1 As Infragistics.Win.Misc.UltraLabel
        Private ultraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
		Private WithEvents ultraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
		Private WithEvents timer1 As System.Windows.Forms.Timer
        Private ultraLabel2 As Infragistics.Win.Misc.UltraLabel
	End Class
End Namespace
