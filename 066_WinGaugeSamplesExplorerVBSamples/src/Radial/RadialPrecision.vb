' Lets the user set the needle's precision from a numeric editor while a timer keeps moving the
' same needle. Both handlers use the first marker on the first scale of the first gauge.
Imports System
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.UltraGauge.Resources

Namespace Radial
	Partial Public Class RadialPrecision
		Inherits Form

		Public Sub New()
			InitializeComponent()
		End Sub

		Private Sub ultraNumericEditor1_ValueChanged(sender As Object, e As EventArgs) Handles ultraNumericEditor1.ValueChanged
			Dim radialGauge1 As RadialGauge = CType(Me.ultraGauge1.Gauges(0), RadialGauge)
			Dim needle1 As GaugeMarker = CType(radialGauge1.Scales(0).Markers(0), GaugeMarker)

            needle1.Precision = ultraNumericEditor1.Value
		End Sub

		Private Sub timer1_Tick(sender As Object, e As EventArgs) Handles timer1.Tick
			Dim radialGauge1 As RadialGauge = CType(Me.ultraGauge1.Gauges(0), RadialGauge)
			Dim needle1 As RadialGaugeNeedle = CType(radialGauge1.Scales(0).Markers(0), RadialGaugeNeedle)

			' Adds a random step in [0, 1) and wraps with Mod, so the value stays below 100; for
			' example, 99.7 + 0.5 = 100.2 becomes about 0.2.
			needle1.Value = (CDbl(needle1.Value) + Util.Randomizer.NextDouble()) Mod 100

			' Shows the raw needle value, so the effect of the chosen precision can be compared
			' against it.
			Me.ultraLabel2.Text = My.Resources.CurrentNeedleValue & needle1.Value.ToString()
		End Sub

		Private Sub RadialPrecision_Load(sender As Object, e As EventArgs) Handles MyBase.Load

			Me.ultraNumericEditor1.Value = 1.0R
		End Sub
	End Class
End Namespace
