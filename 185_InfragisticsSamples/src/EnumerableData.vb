' Keeps stock points in a private observable collection and exposes them only as a sequence, with
' Add, Remove and Clear as the only ways to change them. Because every change goes through that
' inner collection, its change events are re-raised here and bound views still update.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.Collections.Generic
Imports Infragistics.Extension.Models

Public Class EnumerableData
	Implements IEnumerable(Of DataStockPoint), INotifyCollectionChanged

	''' <summary>
	''' Owns the items, and its CollectionChanged is the only source of this class's event.
	''' </summary>
	Private ReadOnly _items As New ObservableCollection(Of DataStockPoint)

	Public Event CollectionChanged As NotifyCollectionChangedEventHandler Implements INotifyCollectionChanged.CollectionChanged

	Public ReadOnly Property DateRange() As String
		Get
			' An empty collection makes First() throw, and each end item must cast to
			' DataDatePoint.
			Dim firstStockDate = CType(_items.First(), DataDatePoint).Date
			Dim lastStockDate = CType(_items.Last(), DataDatePoint).Date

			Return firstStockDate.Year & " - " & lastStockDate.Year
		End Get
	End Property

	Public Sub New()
		AddHandler _items.CollectionChanged, AddressOf OnItemsCollectionChanged
	End Sub

	Public Sub OnItemsCollectionChanged(sender As Object, e As NotifyCollectionChangedEventArgs)
		' The event is passed on unchanged, so handlers receive the inner collection as sender,
		' not this object.
		RaiseEvent CollectionChanged(sender, e)
	End Sub

	Public Sub Add(ByVal item As DataStockPoint)
		_items.Add(item)
	End Sub

	Public Sub Remove(ByVal item As DataStockPoint)
		_items.Remove(item)
	End Sub

	Public Sub Clear()
		_items.Clear()
	End Sub

	Public Function GetEnumerator() As IEnumerator(Of DataStockPoint) Implements IEnumerable(Of DataStockPoint).GetEnumerator
		Return _items.GetEnumerator()
	End Function

	Private Function IEnumerable_GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
		Return _items.GetEnumerator()
	End Function

End Class
