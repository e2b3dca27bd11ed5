Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors


Public Class FlowLayoutHorizontalDialog
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Custom constructor
	''' </summary>
	Public Sub New()
		InitializeComponent()
	End Sub

	''' <summary>
	''' Load event. Shows the wrap setting and populates the combo editor with alignment options.
	''' </summary>
	Private Sub FlowLayoutHorizontalDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
		' Read from the manager so the checkbox starts matching the layout.
		Me.chkWrapItems.Checked = Me.ultraFlowLayoutManagerHorizontal.WrapItems
		For Each alignmentOption As Object In [Enum].GetValues(GetType(Infragistics.Win.Layout.DefaultableFlowLayoutAlignment))
			Me.cboAlignment.Items.Add(alignmentOption)
		Next
		' Items are added first so this value matches a list entry; the ValueChanged handler
		' then writes the same alignment back.
		Me.cboAlignment.Value = ultraFlowLayoutManagerHorizontal.HorizontalAlignment
	End Sub

	''' <summary>
	''' Handles the wrap checked changed event
	''' </summary>
	Private Sub chkWrapItems_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkWrapItems.CheckedChanged
		Me.ultraFlowLayoutManagerHorizontal.WrapItems = CType(sender, UltraCheckEditor).Checked
	End Sub

	''' <summary>
	''' Handles the value changed event
	''' </summary>
	Private Sub cboAlignment_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboAlignment.ValueChanged
		' The list holds only enum members and DropDownList blocks typed text, so this cast
		' succeeds.
		Me.ultraFlowLayoutManagerHorizontal.HorizontalAlignment = CType(CType(sender, UltraComboEditor).Value, Infragistics.Win.Layout.DefaultableFlowLayoutAlignment)
	End Sub
End Class
