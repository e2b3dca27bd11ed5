' Observable collection of stock points whose DateRange joins the years of its first and last
' items, so 2010 and 2015 give "2010 - 2015".
Imports System.Collections.ObjectModel
Imports Infragistics.Extension.Models


Public Class CollectionData
	Inherits ObservableCollection(Of DataStockPoint)

	Public ReadOnly Property DateRange() As String
		Get
			' First() throws on an empty collection, so DateRange needs at least one item.
			Dim firstStockDate = CType(Me.First(), DataDatePoint).Date
			Dim lastStockDate = CType(Me.Last(), DataDatePoint).Date

			Return firstStockDate.Year & " - " & lastStockDate.Year
		End Get
	End Property

End Class
