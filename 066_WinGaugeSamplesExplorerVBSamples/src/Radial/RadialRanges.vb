' Shows the values of one range from the first scale of the first radial gauge in five editors,
' and writes edits back to that range. Picking a range fills the editors while the NoUpdate flag
' is raised, so their change events don't write back during the load.
Namespace Radial
Public Class RadialRanges
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub RadialRanges_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Picking the first range raises SelectionChanged, which fills the editors from range 0.
        rangePicker.SelectedIndex = 0
    End Sub

    Private Sub rangePicker_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rangePicker.SelectionChanged

        Dim range As Infragistics.UltraGauge.Resources.RadialGaugeRange = CType(Me.ultraGauge1.Gauges(0), Infragistics.UltraGauge.Resources.RadialGauge).Scales(0).Ranges(Me.rangePicker.SelectedIndex)

        ' Each of the next five assignments raises ValueChanged. Without the flag, the first event
        ' would copy the previous range's values from the other editors onto this range.
        Me.NoUpdate = True

        startValueEditor.Value = range.StartValue
        endValueEditor.Value = range.EndValue
        innerExtentStartEditor.Value = range.InnerExtentStart
        innerExtentEndEditor.Value = range.InnerExtentEnd
        outerExtentEditor.Value = range.OuterExtent

        Me.NoUpdate = False

    End Sub
    Private _NoUpdate As Boolean = False
    Private Property NoUpdate() As Boolean
        Get
            Return _NoUpdate
        End Get
        Set(value As Boolean)
            _NoUpdate = value
        End Set
    End Property

    Private Sub editors_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles startValueEditor.ValueChanged, endValueEditor.ValueChanged, innerExtentStartEditor.ValueChanged, innerExtentEndEditor.ValueChanged, outerExtentEditor.ValueChanged
        If Not NoUpdate Then
            Dim range As Infragistics.UltraGauge.Resources.RadialGaugeRange = CType(Me.ultraGauge1.Gauges(0), Infragistics.UltraGauge.Resources.RadialGauge).Scales(0).Ranges(Me.rangePicker.SelectedIndex)

            ' Every change writes all five values, not only the one that was edited.
            range.StartValue = startValueEditor.Value
            range.EndValue = endValueEditor.Value
            range.InnerExtentStart = Convert.ToDouble(innerExtentStartEditor.Value)
            range.InnerExtentEnd = Convert.ToDouble(innerExtentEndEditor.Value)
            range.OuterExtent = Convert.ToDouble(outerExtentEditor.Value)

        End If
    End Sub
End Class
End Namespace
