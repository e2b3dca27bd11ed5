' Builds a fixed, ordered set of five labelled values in an observable collection that notifies
' listeners of changes, with the labels taken from project resources.
Imports System.Collections.ObjectModel

Public Class TestData
    Inherits ObservableCollection(Of TestDataItem)

    Public Sub New()
        Dim item As New TestDataItem
        item.Label = My.Resources.lblImpressions
        item.Value = 3000.0
        Me.Add(item)
        ' Each entry needs a new instance, because reusing the one already added would overwrite
        ' that earlier entry's label and value.
        item = New TestDataItem
        item.Label = My.Resources.lblClicks
        item.Value = 2000.0
        Me.Add(item)
        item = New TestDataItem
        item.Label = My.Resources.lblFreeDownloads
        item.Value = 1000.0
        Me.Add(item)
        item = New TestDataItem
        item.Label = My.Resources.lblPurchase
        item.Value = 3000.0
        Me.Add(item)
        item = New TestDataItem
        item.Label = My.Resources.lblRepeatPurchase
        item.Value = 500.0
        Me.Add(item)
    End Sub

End Class

Public Class TestDataItem
    Public Property Label As String
    Public Property Value As Double
End Class
