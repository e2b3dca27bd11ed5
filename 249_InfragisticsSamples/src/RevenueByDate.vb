''' <summary>
''' The chart's data: a year of monthly revenue, one item a month, in calendar order.
''' </summary>
Public Class RevenueByDate
    Inherits List(Of RevenueItem)

    Public Sub New()
        Dim revenues() As Double = {42.5, 38.1, 45.9, 51.2, 49.8, 56.3, 61.0, 58.7, 54.4, 60.2, 66.9, 72.5}
        For month As Integer = 1 To revenues.Length
            Me.Add(New RevenueItem With {.Date = New Date(2015, month, 1).ToString("MMM yyyy", Globalization.CultureInfo.InvariantCulture), .Revenue = revenues(month - 1)})
        Next
    End Sub

End Class

''' <summary>
''' One month's revenue (in thousands); the chart labels its categories with Date and plots Revenue.
''' </summary>
Public Class RevenueItem

    Public Property [Date] As String

    Public Property Revenue As Double

End Class
