Imports System.Collections.ObjectModel

''' <summary>
''' The values the sparkline shows (ValueMemberPath "Value"); they lie within the range sliders'
''' -2 to 9, so the normal range band can be moved across them.
''' </summary>
Public Class TestData
    Inherits ObservableCollection(Of TestDataItem)

    Public Sub New()
        For Each value As Double In New Double() {2, 5, 1, 7, 3, 6, -1, 4, 8, 2, 5, 0, 6, 3}
            Me.Add(New TestDataItem With {.Value = value})
        Next
    End Sub

End Class

''' <summary>
''' One sparkline value.
''' </summary>
Public Class TestDataItem
    Public Property Value As Double
End Class
