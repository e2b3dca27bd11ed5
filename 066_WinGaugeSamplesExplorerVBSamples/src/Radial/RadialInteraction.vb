Imports Infragistics.Win
Imports Infragistics.UltraGauge.Resources
Imports Infragistics.Win.UltraWinGauge
Namespace Radial
''' <summary>
''' This sample illustrates how UltraGauge responds to mouse events
''' </summary>
Public Partial Class RadialInteraction
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The label is rewritten on every repaint, so it follows the needle while it is dragged.
    ''' Markers(0) of the first scale is the draggable needle.
    ''' </summary>
    Private Sub ultraGauge1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles ultraGauge1.Paint
        ' Display the current value of the first marker within a label. Note that
        ' calling ToString() lets us display a formatted value.
        ultraLabel2.Text = My.Resources.CurrentNeedleValue + (CType(CType(ultraGauge1.Gauges(0), RadialGauge).Scales(0).Markers(0), GaugeMarker)).Value.ToString()

    End Sub

End Class
End Namespace
