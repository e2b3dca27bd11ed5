' Queue of stock points whose DateRange runs from the year of the front item, the oldest enqueued,
' to the year of the back item.
Imports System.Collections.Generic
Imports Infragistics.Extension.Models

Public Class QueueData
	Inherits Queue(Of DataStockPoint)

	Public ReadOnly Property DateRange() As String
		Get
			' First() throws if the queue is empty.
			Dim firstStockDate = CType(Me.First(), DataDatePoint).Date
			Dim lastStockDate = CType(Me.Last(), DataDatePoint).Date

			Return firstStockDate.Year & " - " & lastStockDate.Year
		End Get
	End Property
End Class
