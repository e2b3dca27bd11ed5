''' <summary>
''' Sample test data: nine computers with their price and purchase date. Each new TestData is its
''' own filled list (the form binds a separate one to each control).
''' </summary>
Public Class TestData
    Inherits List(Of TestDataItem)

    Public Sub New()
        Me.Add(New TestDataItem() With {.Computer = "IBM", .Price = 850, .PurchaseDate = New DateTime(2012, 1, 10)})
        Me.Add(New TestDataItem() With {.Computer = "SONY", .Price = 700, .PurchaseDate = New DateTime(2012, 2, 25)})
        Me.Add(New TestDataItem() With {.Computer = "DELL", .Price = 550, .PurchaseDate = New DateTime(2012, 3, 1)})
        Me.Add(New TestDataItem() With {.Computer = "Apple", .Price = 1200, .PurchaseDate = New DateTime(2012, 5, 15)})
        Me.Add(New TestDataItem() With {.Computer = "Hitachi", .Price = 450, .PurchaseDate = New DateTime(2012, 4, 1)})
        Me.Add(New TestDataItem() With {.Computer = "Acer", .Price = 650, .PurchaseDate = New DateTime(2012, 6, 30)})
        Me.Add(New TestDataItem() With {.Computer = "HP", .Price = 700, .PurchaseDate = New DateTime(2012, 7, 17)})
        Me.Add(New TestDataItem() With {.Computer = "Asus", .Price = 800, .PurchaseDate = New DateTime(2012, 7, 25)})
        Me.Add(New TestDataItem() With {.Computer = "Gateway", .Price = 400, .PurchaseDate = New DateTime(2012, 9, 11)})
    End Sub

End Class

''' <summary>A computer with its price and purchase date (the grid's "TestDataItem" band).</summary>
Public Class TestDataItem

    Public Property Computer As String

    Public Property Price As Double

    Public Property PurchaseDate As DateTime

End Class
