''' <summary>
''' The add-on that reads the customers for the grid: a data set named "Customers" holding the
''' Customers table.
''' </summary>
Public Class clsCustomerData

    Public Function RetrieveDataSet(ByVal connection As IDbConnection) As DataSet
        Dim data As New DataSet("Customers")
        data.Tables.Add(ReadTable(connection, "Customers",
            "SELECT CustomerID, CompanyName, ContactName, ContactTitle, Address, City, Region, PostalCode, Country, Phone, Fax FROM Customers"))
        Return data
    End Function

    ''' <summary>Runs the query on the connection (opened for the read if it was closed).</summary>
    Friend Shared Function ReadTable(ByVal connection As IDbConnection, ByVal name As String, ByVal sql As String) As DataTable
        ' No connection is made where the NWindDataFile setting names a data file (Mono has no
        ' OleDb): the table comes from that file, with the columns that the query selects.
        If connection Is Nothing Then Return DatabaseConnection.DataFileTable(name).DefaultView.ToTable(name, False, sql.Substring(7, sql.IndexOf(" FROM ") - 7).Split(","c).Select(Function(c) c.Trim()).ToArray())
        Dim table As New DataTable(name)
        Dim wasClosed As Boolean = connection.State = ConnectionState.Closed
        If wasClosed Then connection.Open()
        Try
            Using command As IDbCommand = connection.CreateCommand()
                command.CommandText = sql
                Using reader As IDataReader = command.ExecuteReader()
                    table.Load(reader)
                End Using
            End Using
        Finally
            If wasClosed Then connection.Close()
        End Try
        Return table
    End Function
End Class
