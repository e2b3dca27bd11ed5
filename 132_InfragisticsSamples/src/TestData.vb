Imports System.Collections.ObjectModel

''' <summary>
''' The values the sparklines show; the form fills it and its timer shifts it.
''' </summary>
Public Class TestData
    Inherits ObservableCollection(Of TestDataItem)
End Class

''' <summary>
''' One sparkline value; the charts read it through ValueMemberPath "Value".
''' </summary>
Public Class TestDataItem
    Public Property Value As Double
End Class
