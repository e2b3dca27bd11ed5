Imports System.Data
Imports System.Data.OleDb

Public Class NWOrder

    Private c_dataAdapter_Orders As OleDbDataAdapter = New OleDbDataAdapter

#Region "Data Table Retrieval"

    Public Function RetrieveDataTable(ByVal v_dataConnection As OleDbConnection) As DataTable

        ' This method makes a call to the database, and returns a data table.

        ' Without OleDb (Mono) the table comes from the data file that the NWindDataFile setting names.
        Dim fromFile As DataTable = DatabaseConnection.DataFileTable("Orders")
        If fromFile IsNot Nothing Then Return fromFile

        Dim dataTable_Orders As DataTable = New DataTable

        ' This adapter field is reused across calls, and each call replaces its select, insert,
        ' update and delete commands.
        With c_dataAdapter_Orders

            ' Set up the fill query.
            Dim sqlCmd As New OleDbCommand
            sqlCmd.CommandType = CommandType.Text
            sqlCmd.CommandText = "SELECT * FROM Orders"
            sqlCmd.Connection = v_dataConnection
            .SelectCommand = sqlCmd

            ' Generate insert, update and delete commands for the data adapter.
            Dim builder As OleDbCommandBuilder
            ' Update and delete generation needs key information from Orders, or it throws.
            builder = New OleDbCommandBuilder(c_dataAdapter_Orders)

            ' Getting the commands queries the schema, so the connection must work before Fill.
            .InsertCommand = builder.GetInsertCommand()
            .DeleteCommand = builder.GetDeleteCommand()
            .UpdateCommand = builder.GetUpdateCommand()

            ' Fill the table.
            .Fill(dataTable_Orders)
            dataTable_Orders.TableName = "Orders"

        End With

        ' Return the data.
        Return dataTable_Orders

    End Function

#End Region

End Class
