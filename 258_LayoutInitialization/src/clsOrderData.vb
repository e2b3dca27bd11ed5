''' <summary>
''' The add-on that reads the customers' orders for the grid: a data set named "Orders" with the
''' customers as parent rows and each customer's orders as child rows.
''' </summary>
Public Class clsOrderData

    Public Function RetrieveDataSet(ByVal connection As IDbConnection) As DataSet
        Dim data As New DataSet("Orders")
        Dim customers As DataTable = clsCustomerData.ReadTable(connection, "Customers",
            "SELECT CustomerID, CompanyName, City, Country FROM Customers")
        Dim orders As DataTable = clsCustomerData.ReadTable(connection, "Orders",
            "SELECT CustomerID, OrderID, OrderDate, RequiredDate, ShippedDate FROM Orders")
        data.Tables.Add(customers)
        data.Tables.Add(orders)
        data.Relations.Add("CustomerOrders", customers.Columns("CustomerID"), orders.Columns("CustomerID"))
        Return data
    End Function
End Class
