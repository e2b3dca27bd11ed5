' Lets the user reshape the dial of the first gauge in ultraGauge1. Each scroll handler converts
' its editor's value to Double and writes it straight onto the matching Dial property. The shape
' selector switches the dial between circular and rectangular and turns the angle, expansion and
' inner extent editors on or off to match, while the corner extent editor stays enabled. On load
' the shape is set to index 0, which sets up the circular case.
Imports Infragistics.Win
Imports Infragistics.UltraGauge.Resources

Namespace Radial
''' <summary>
''' This sample shows how to set up a radial gauge to have a rectangular dial.
''' </summary>
Public Partial Class RadialDialShape
    Inherits System.Windows.Forms.Form 

	Public Sub New()
		Me.InitializeComponent()
    End Sub

#Region "Private Methods"
	Private Sub startAngleEditor_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles startAngleEditor.Scroll
		' CType throws InvalidCastException if the first gauge is not a RadialGauge, and this
		' holds for every handler here.
		Dim gauge As RadialGauge = CType(ultraGauge1.Gauges(0), RadialGauge)

		gauge.Dial.StartAngle = CDbl(startAngleEditor.Value)
    End Sub

	Private Sub endAngleEditor_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles endAngleEditor.Scroll
		Dim gauge As RadialGauge = CType(ultraGauge1.Gauges(0), RadialGauge)

		gauge.Dial.EndAngle = CDbl(endAngleEditor.Value)
    End Sub

	Private Sub innerExtentEditor_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles innerExtentEditor.Scroll
		Dim gauge As RadialGauge = CType(ultraGauge1.Gauges(0), RadialGauge)

		gauge.Dial.InnerExtent = CDbl(innerExtentEditor.Value)
    End Sub

	Private Sub cornerExtentEditor_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles cornerExtentEditor.Scroll
		Dim gauge As RadialGauge = CType(ultraGauge1.Gauges(0), RadialGauge)

		gauge.Dial.CornerExtent = CDbl(cornerExtentEditor.Value)
    End Sub

	Private Sub expansionEditor_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles expansionEditor.Scroll
		Dim gauge As RadialGauge = CType(ultraGauge1.Gauges(0), RadialGauge)

		gauge.Dial.Expansion = CDbl(expansionEditor.Value)
    End Sub

	Private Sub shapeEditor_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles shapeEditor.SelectionChanged
		Dim gauge As RadialGauge = CType(ultraGauge1.Gauges(0), RadialGauge)

		' Only indexes 0 and 1 are handled. Any other index, including -1 when nothing is
		' selected, leaves the shape and the editors as they were.
		Select Case shapeEditor.SelectedIndex
			Case 0
				gauge.Dial.Shape = DialShape.Circular
				startAngleEditor.Enabled = True
				endAngleEditor.Enabled = True
				expansionEditor.Enabled = True
				innerExtentEditor.Enabled = True
				Exit Select
			Case 1
				gauge.Dial.Shape = DialShape.Rectangular
				' Rectangular dials ignore these settings here, so their editors are disabled.
				startAngleEditor.Enabled = False
				endAngleEditor.Enabled = False
				expansionEditor.Enabled = False
				innerExtentEditor.Enabled = False
				Exit Select
		End Select
	End Sub

	Private Sub circularEditor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles circularEditor.CheckedChanged
		Dim gauge As RadialGauge = CType(ultraGauge1.Gauges(0), RadialGauge)

		' The checkbox state maps directly onto gauge.Square.
		gauge.Square = circularEditor.Checked
	End Sub

	Private Sub RadialDialShape_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		shapeEditor.SelectedIndex = 0
	End Sub

#End Region	' Private Methods

End Class
End Namespace
