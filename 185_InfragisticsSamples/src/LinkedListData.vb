' Linked list of stock points whose DateRange joins the years of its head and tail nodes, for
' example "2010 - 2015".
Imports System.Collections.Generic
Imports Infragistics.Extension.Models

Public Class LinkedListData
	Inherits LinkedList(Of DataStockPoint)

	Public ReadOnly Property DateRange() As String
		Get
			' First is Nothing on an empty list, so reading Value throws.
			Dim firstStockDate = CType(Me.First.Value, DataDatePoint).Date
			Dim lastStockDate = CType(Me.Last.Value, DataDatePoint).Date

			Return firstStockDate.Year & " - " & lastStockDate.Year
		End Get
	End Property
End Class
