''' <summary>
''' Data point with x and y double values and an index (the point NumericDataCollection holds).
''' </summary>
Public Class NumericDataPoint
    Public Property X As Double
    Public Property Y As Double
    Public Property Index As Integer
End Class
