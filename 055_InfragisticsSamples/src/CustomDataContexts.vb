''' <summary>
''' Builds a fixed sample of nine X/Y points in ascending X order, then numbers each point's Index
''' from 1 upward in insertion order.
''' </summary>
Public Class NumericDataSample
    Inherits NumericDataCollection
    Public Sub New()
        Me.Add(New NumericDataPoint With {.X = 1R, .Y = 1})
        Me.Add(New NumericDataPoint With {.X = 2R, .Y = 2})
        Me.Add(New NumericDataPoint With {.X = 3R, .Y = 6})
        Me.Add(New NumericDataPoint With {.X = 4R, .Y = 8})
        Me.Add(New NumericDataPoint With {.X = 5R, .Y = 2})
        Me.Add(New NumericDataPoint With {.X = 6R, .Y = 6})
        Me.Add(New NumericDataPoint With {.X = 7R, .Y = 4})
        Me.Add(New NumericDataPoint With {.X = 8R, .Y = 2})
        Me.Add(New NumericDataPoint With {.X = 9R, .Y = 1})

        Dim seed As Integer = 0
        For Each item As NumericDataPoint In Me.Items
            ' Increment raises seed before seed - 1 is read, so Max always picks the new value:
            ' the first item gets 1 and the ninth gets 9.
            item.Index = Math.Max(Threading.Interlocked.Increment(seed), seed - 1)
        Next
    End Sub
End Class

''' <summary>
''' Typed observable collection, so adding or removing points raises change notifications.
''' </summary>
Public Class NumericDataCollection
    Inherits System.Collections.ObjectModel.ObservableCollection(Of NumericDataPoint)

End Class
