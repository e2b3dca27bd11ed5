' Drives the response animation of one needle, the first marker on the first scale of the first
' gauge, which every handler reaches through the same cast chain. Each timer tick gives the needle
' a reading from Util.CpuUsage and shows the needle's value in a label. The two drop-downs map
' their selected index to a fixed refresh rate or response time. The numeric editor sets the
' static gain and the check box turns the response on or off. The Load handler sets the starting
' choices and enables the response.
Imports Infragistics.UltraGauge.Resources

Namespace Radial
Partial Public Class RadialResponse
    Inherits System.Windows.Forms.Form

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Tick
        ' Update needle value to that of our custom polling function

        Dim markerNeedle As RadialGaugeNeedle = CType(CType(ultraGauge1.Gauges(0), RadialGauge).Scales(0).Markers(0), RadialGaugeNeedle)
        markerNeedle.Value = Util.CpuUsage()

        ultraLabel2.Text = My.Resources.CurrentNeedleValue & markerNeedle.Value.ToString()
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub RadialResponse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.refreshRateEditor.SelectedIndex = 0
        ' In the handlers below, index 0 maps to a 100 ms refresh rate and index 4 to a 10 second
        ' response time.
        Me.responseTimeEditor.SelectedIndex = 4
        Me.ultraNumericEditor1.Value = 1.0R
        CType(CType(Me.ultraGauge1.Gauges(0), RadialGauge).Scales(0).Markers(0), RadialGaugeNeedle).Response.Enabled = True
    End Sub

    Private Sub refreshRateEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles refreshRateEditor.ValueChanged
        ' Update the refresh rate of our response animation
        Dim markerNeedle As RadialGaugeNeedle = CType(CType(Me.ultraGauge1.Gauges(0), RadialGauge).Scales(0).Markers(0), RadialGaugeNeedle)
        ' Only indexes 0 to 2 are handled; any other index, including -1 for no selection, keeps
        ' the current refresh rate.
        Select Case Me.refreshRateEditor.SelectedIndex
            Case 0
                markerNeedle.Response.RefreshRate = TimeSpan.FromMilliseconds(100)
            Case 1
                markerNeedle.Response.RefreshRate = TimeSpan.FromMilliseconds(500)
            Case 2
                markerNeedle.Response.RefreshRate = TimeSpan.FromSeconds(1)
        End Select
    End Sub

    Private Sub responseTimeEditor_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles responseTimeEditor.ValueChanged
        ' Update the ResponseTime of our response animation
        Dim markerNeedle As RadialGaugeNeedle = CType(CType(Me.ultraGauge1.Gauges(0), RadialGauge).Scales(0).Markers(0), RadialGaugeNeedle)
        ' Indexes 0 to 4 run from 100 ms up to 10 s; an unmatched index keeps the current response
        ' time.
        Select Case Me.responseTimeEditor.SelectedIndex
            Case 0
                markerNeedle.Response.ResponseTime = TimeSpan.FromMilliseconds(100)
            Case 1
                markerNeedle.Response.ResponseTime = TimeSpan.FromMilliseconds(500)
            Case 2
                markerNeedle.Response.ResponseTime = TimeSpan.FromSeconds(1)
            Case 3
                markerNeedle.Response.ResponseTime = TimeSpan.FromSeconds(5)
            Case 4
                markerNeedle.Response.ResponseTime = TimeSpan.FromSeconds(10)
        End Select
    End Sub

    Private Sub ultraNumericEditor1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ultraNumericEditor1.ValueChanged
        ' Update the StaticGain of our response animation
        CType(CType(ultraGauge1.Gauges(0), RadialGauge).Scales(0).Markers(0), RadialGaugeNeedle).Response.StaticGain = CType(ultraNumericEditor1.Value, Double)
    End Sub

    Private Sub responseEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles responseEnabled.CheckedChanged
        ' toggle Enabled property
        CType(CType(ultraGauge1.Gauges(0), RadialGauge).Scales(0).Markers(0), RadialGaugeNeedle).Response.Enabled = Me.responseEnabled.Checked
    End Sub


End Class
End Namespace
