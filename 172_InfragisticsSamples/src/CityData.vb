''' <summary>
''' A city and the nation it lies in; the sample draws its records' locations from a list of these.
''' </summary>
Public Class CityData
    Public Property City As String
    Public Property Nation As String
End Class
