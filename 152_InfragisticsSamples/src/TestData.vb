Imports System.Collections.ObjectModel

''' <summary>
''' The funnel's stages, widest first; the chart reads each stage's Value (ValueMemberPath and
''' InnerLabelMemberPath "Value").
''' </summary>
Public Class TestData
    Inherits ObservableCollection(Of TestDataItem)

    Public Sub New()
        Me.Add(New TestDataItem With {.Label = "Impressions", .Value = 3000.0})
        Me.Add(New TestDataItem With {.Label = "Clicks", .Value = 2000.0})
        Me.Add(New TestDataItem With {.Label = "Free Downloads", .Value = 1000.0})
        Me.Add(New TestDataItem With {.Label = "Purchase", .Value = 500.0})
        Me.Add(New TestDataItem With {.Label = "Repeat Purchase", .Value = 200.0})
    End Sub

End Class

''' <summary>
''' One stage of the funnel.
''' </summary>
Public Class TestDataItem
    Public Property Label As String
    Public Property Value As Double
End Class
