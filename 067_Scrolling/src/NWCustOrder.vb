Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' The customers and their orders, related by CustomerID, for the grid's two bands.
''' </summary>
Public Class NWCustOrder

    Public Function retrieveDataSet(ByVal v_dataConnection As OleDbConnection) As DataSet
        Dim dataSet As New DataSet()
        dataSet.Tables.Add(New NWCustomer().RetrieveDataTable(v_dataConnection))
        dataSet.Tables.Add(New NWOrder().RetrieveDataTable(v_dataConnection))
        dataSet.Relations.Add("CustomerOrders", dataSet.Tables("Customers").Columns("CustomerID"), dataSet.Tables("Orders").Columns("CustomerID"))
        Return dataSet
    End Function

End Class
