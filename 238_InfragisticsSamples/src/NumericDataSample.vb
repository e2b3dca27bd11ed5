''' <summary>
''' Builds a fixed list of nine points, with X from 1 to 9 and Y between 1 and 8, which the sample
''' form binds to both its category axis and its column series.
''' </summary>
Public Class NumericDataSample
    Inherits List(Of NumericDataPoint)

    Public Sub New()
        Me.Add(New NumericDataPoint() With {.X = 1, .Y = 1})
        Me.Add(New NumericDataPoint() With {.X = 2, .Y = 2})
        Me.Add(New NumericDataPoint() With {.X = 3, .Y = 6})
        Me.Add(New NumericDataPoint() With {.X = 4, .Y = 8})
        Me.Add(New NumericDataPoint() With {.X = 5, .Y = 2})
        Me.Add(New NumericDataPoint() With {.X = 6, .Y = 6})
        Me.Add(New NumericDataPoint() With {.X = 7, .Y = 4})
        Me.Add(New NumericDataPoint() With {.X = 8, .Y = 2})
        Me.Add(New NumericDataPoint() With {.X = 9, .Y = 1})
    End Sub
End Class

''' <summary>
''' Holds a single point; the chart reads Y by its property name as a string, so renaming Y would
''' silently break that binding.
''' </summary>
Public Class NumericDataPoint
    Private _X As Double
    Public Property X() As Double
        Get
            Return Me._X
        End Get
        Set(ByVal value As Double)
            Me._X = value
        End Set
    End Property

    Private _Y As Double
    Public Property Y() As Double
        Get
            Return Me._Y
        End Get
        Set(ByVal value As Double)
            Me._Y = value
        End Set
    End Property
End Class
