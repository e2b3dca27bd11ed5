' List of stock points whose DateRange joins the years of its first and last items, such as "2010
' - 2015". An empty list makes First() throw.
Imports Infragistics.Extension.Models

Public Class ListData
	Inherits List(Of DataStockPoint)

	Public ReadOnly Property DateRange() As String
		Get
			Dim firstStockDate = CType(Me.First(), DataDatePoint).Date
			Dim lastStockDate = CType(Me.Last(), DataDatePoint).Date

			Return firstStockDate.Year & " - " & lastStockDate.Year
		End Get
	End Property

End Class
