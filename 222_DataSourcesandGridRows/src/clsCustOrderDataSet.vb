' Builds a two-table data set of five customers and their generated orders, linked from
' Customers.CustomerID to Orders.CustomerID by the CustOrder relation.
Imports System.Data

' Builds the sample's data: a Customers table and an Orders table joined by the CustOrder relation.
Public Class clsCustOrderDataSet

    Public Function MakeCustOrderDataSet() As DataSet
        Dim ds As New DataSet("CustOrder")

        Dim customers As DataTable = ds.Tables.Add("Customers")
        customers.Columns.Add("CustomerID", GetType(Integer))
        customers.Columns.Add("CustomerName", GetType(String))
        customers.Columns.Add("LastOrderDate", GetType(DateTime))

        Dim orders As DataTable = ds.Tables.Add("Orders")
        orders.Columns.Add("OrderID", GetType(Integer))
        orders.Columns.Add("CustomerID", GetType(Integer))
        orders.Columns.Add("EmployeeID", GetType(Integer))
        orders.Columns.Add("OrderDate", GetType(DateTime))

        Dim names() As String = {"Alfreds Futterkiste", "Ana Trujillo", "Antonio Moreno", "Around the Horn", "Berglunds snabbkop"}
        Dim orderID As Integer = 10000
        For i As Integer = 0 To names.Length - 1
            Dim lastOrder As DateTime = New DateTime(2004, 1, 1)
            ' Each customer gets two to four orders, a week apart.
            For j As Integer = 0 To 1 + (i Mod 3)
                orderID += 1
                ' Order j of customer i falls i*3 + j*7 days after the fixed start; for i = 1, j =
                ' 2 that is 17 days.
                lastOrder = New DateTime(2004, 1, 1).AddDays(i * 3 + j * 7)
                ' EmployeeID cycles through 1 to 9; for example, order 10001 gets 1 + 2 = 3.
                orders.Rows.Add(orderID, i + 1, 1 + (orderID Mod 9), lastOrder)
            Next
            ' lastOrder keeps the final inner pass's date, so LastOrderDate equals the customer's
            ' latest order.
            customers.Rows.Add(i + 1, names(i), lastOrder)
        Next

        ' Adding the relation also enforces unique customer IDs and requires that each order's
        ' CustomerID exists among them; the generated rows satisfy both.
        ds.Relations.Add("CustOrder", customers.Columns("CustomerID"), orders.Columns("CustomerID"))
        Return ds
    End Function

End Class
