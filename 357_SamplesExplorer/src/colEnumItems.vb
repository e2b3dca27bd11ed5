' Small holder types for name/value lists: clsEnumItem pairs a name with a value and an index,
' StringIntObject pairs text with a number, and colEnumItems is a typed list of clsEnumItem.
Namespace SamplesExplorer
Public Class clsEnumItem

	Public Name As String
	Public Value As Object

	Private m_Index As Integer
	Friend Property ItemIndex() As Integer
		Get
			Return m_Index
		End Get
		Set(ByVal Value As Integer)
			m_Index = Value
		End Set
	End Property

End Class

Friend Class StringIntObject
	Public s As String
	Public i As Integer
	Public Sub New(ByVal sz As String, ByVal n As Integer)
		s = sz
		i = n
	End Sub
	''' <summary>
	''' Returning only the text makes list controls display it.
	''' </summary>
	Public Overrides Function ToString() As String
		Return s
	End Function
End Class


Public Class colEnumItems
	Inherits System.Collections.CollectionBase

	Public Sub Add(ByVal newEnumItem As clsEnumItem)
		List.Add(newEnumItem)
	End Sub

	Public Sub Remove(ByVal EnumIndex As Integer)
		' An index outside 0 to Count-1 is ignored instead of raising an error.
		If EnumIndex >= 0 And EnumIndex < Me.Count Then
			List.RemoveAt(EnumIndex)
		End If
	End Sub

	Default Public ReadOnly Property Item(ByVal EnumIndex As Integer) As clsEnumItem
		Get
			' An out-of-range index raises from the underlying list.
			Return CType(List.Item(EnumIndex), clsEnumItem)
		End Get
	End Property

End Class
End Namespace
