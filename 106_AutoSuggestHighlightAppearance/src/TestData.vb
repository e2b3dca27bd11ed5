' Builds a fixed in-memory list of the seven weekdays, each pairing a day name with a number from
' 1 for Monday to 7 for Sunday. TestData is itself the list and fills it in its constructor.
Imports System.Collections.Generic

Public Class TestData
    Inherits List(Of TestDataItem)
    Public Sub New()
        ' Items are added in week order, so each item's index is Value minus one; for example,
        ' Wednesday sits at index 2 with Value 3.
        MyBase.Add(New TestDataItem() With { _
            .Label = "Monday", _
            .Value = 1 _
        })
        MyBase.Add(New TestDataItem() With { _
            .Label = "Tuesday", _
            .Value = 2 _
        })
        MyBase.Add(New TestDataItem() With { _
            .Label = "Wednesday", _
            .Value = 3 _
        })
        MyBase.Add(New TestDataItem() With { _
            .Label = "Thursday", _
            .Value = 4 _
        })
        MyBase.Add(New TestDataItem() With { _
            .Label = "Friday", _
            .Value = 5 _
        })
        MyBase.Add(New TestDataItem() With { _
            .Label = "Saturday", _
            .Value = 6 _
        })
        MyBase.Add(New TestDataItem() With { _
            .Label = "Sunday", _
            .Value = 7 _
        })
    End Sub
End Class

''' <summary>
''' One name and number pair, held in auto-implemented properties that start as Nothing and 0 until
''' set.
''' </summary>
Public Class TestDataItem
    Public Property Label() As String
    Public Property Value() As Integer
End Class
