''' <summary>
'''  This sample illustrates the various features of the UltraFlowLayoutManager with a vertical orientation,
'''  resulting in FlowLayout behavior inside the affected container.
''' 
'''  To observe the flow layout manager's capabilities, run the sample, resize the form to varying widths and heights, and change the appearance
'''  properties (WrapItems, alignment, etc.) using the user interface. 
''' 
''' </summary>
Public Class FlowLayoutVerticalDialog
	Public Sub New()
		InitializeComponent()
	End Sub

	Private Sub FlowLayoutVerticalDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		' Initialize the two appearance-related settings in the flow layout manager
		chkWrapItems.Checked = ultraFlowLayoutManagerVertical.WrapItems

		' Items are stored as boxed enum values, so the ValueChanged handler can cast Value
		' straight back.
		For Each o As Object In System.Enum.GetValues(GetType(Infragistics.Win.Layout.DefaultableFlowLayoutAlignment))
			cboAlignment.Items.Add(o)
		Next

		' Items are added before Value is set, so the current alignment has a matching list entry
		' to select.
		cboAlignment.Value = ultraFlowLayoutManagerVertical.VerticalAlignment
	End Sub

	Private Sub chkWrapItems_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkWrapItems.CheckedChanged
		ultraFlowLayoutManagerVertical.WrapItems = DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked
	End Sub

	Private Sub cboAlignment_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboAlignment.ValueChanged
		' If Value is Nothing, CType yields the enum's zero member instead of throwing.
		ultraFlowLayoutManagerVertical.VerticalAlignment = CType(DirectCast(sender, Infragistics.Win.UltraWinEditors.UltraComboEditor).Value, Infragistics.Win.Layout.DefaultableFlowLayoutAlignment)
	End Sub
End Class
