' Stack of stock points. A stack enumerates newest first, so DateRange starts at the most recently
' pushed item's year.
Imports System.Collections.Generic
Imports Infragistics.Extension.Models

Public Class StackData
	Inherits Stack(Of DataStockPoint)

	Public ReadOnly Property DateRange() As String
		Get
			' First() is the top of the stack and Last() the bottom.
			Dim firstStockDate = CType(Me.First(), DataDatePoint).Date
			Dim lastStockDate = CType(Me.Last(), DataDatePoint).Date

			Return firstStockDate.Year & " - " & lastStockDate.Year
		End Get
	End Property

End Class
