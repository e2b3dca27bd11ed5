Public Class CategoricalSortComparer
	Implements IComparer

	Friend Sub New()

	End Sub

	Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare

		' Any object that is not an UltraTreeNodeCell throws InvalidCastException here.
		Dim ctmp1 As Infragistics.Win.UltraWinTree.UltraTreeNodeCell = CType(x, Infragistics.Win.UltraWinTree.UltraTreeNodeCell)
		Dim ctmp2 As Infragistics.Win.UltraWinTree.UltraTreeNodeCell = CType(y, Infragistics.Win.UltraWinTree.UltraTreeNodeCell)

		Dim stmp1 As String = Nothing
		Dim stmp2 As String = Nothing

		If ctmp1 IsNot Nothing Then
			stmp1 = CStr(ctmp1.Value)
		End If
		If ctmp2 IsNot Nothing Then
			stmp2 = CStr(ctmp2.Value)
		End If

		If stmp1 Is Nothing And stmp2 Is Nothing Then
			'if null or null return 0
			Return 0
		ElseIf stmp1 Is Nothing Then
			'if null return -1
			Return -1
		ElseIf stmp2 Is Nothing Then
			'if d2 is nothing return 1
			Return 1
		End If

		Dim n1 As Infragistics.Win.UltraWinTree.UltraTreeNode = ctmp1.Node
		Dim n2 As Infragistics.Win.UltraWinTree.UltraTreeNode = ctmp2.Node

		' Only the first node's level is checked, so both cells are expected to be siblings on the
		' same level.
		If n1.Level < 1 Then
			'if it is group header, sorts alphabetically
			stmp1 = n1.Key
			stmp2 = n2.Key
			' CompareTo orders by the current culture's rules.
			Return stmp1.CompareTo(stmp2)
		Else
			'if not group (sub-node) sorts category alphabetically
			Return stmp1.CompareTo(stmp2)
		End If

	End Function
End Class
