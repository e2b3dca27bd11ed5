''' <summary>
''' Holds a company name and its stock symbol in two public, writable string fields.
''' </summary>
Public Class StockInformation

    Public CompanyName As String
    Public StockSymbol As String

    Public Sub New()
    End Sub

End Class
