Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' This class contains the data access code used by this sample to get and save data.
''' </summary>
Public Class NWCustomer

    Private c_dataAdapter_Customers As OleDbDataAdapter = New OleDbDataAdapter

#Region "Data Table Retrieval"

    Public Function RetrieveDataTable(ByVal v_dataConnection As OleDbConnection) As DataTable

        ' This method returns the data table for customers.

        Dim dataTable_Customers As DataTable = DatabaseConnection.DataFileTable("Customers")

        ' Create a new data adapter for this query and a command builder
        c_dataAdapter_Customers = New OleDbDataAdapter

        ' The adapter is replaced on each call, so the field holds commands for the latest table
        ' only.
        With c_dataAdapter_Customers
            ' Without OleDb (Mono) the table comes from the data file that the NWindDataFile setting names.
            If dataTable_Customers Is Nothing Then
                dataTable_Customers = New DataTable
                ' Set up the fill query.
                Dim sqlCmd As New OleDbCommand
                sqlCmd.CommandType = CommandType.Text
                sqlCmd.CommandText = "SELECT * FROM Customers"
                sqlCmd.Connection = v_dataConnection
                .SelectCommand = sqlCmd

                ' Generate insert, update and delete commands for the data adapter.
                Dim builder As OleDbCommandBuilder
                ' The builder derives commands from SelectCommand, which must already be set. Update
                ' and delete generation needs key information from Customers, or it throws.
                builder = New OleDbCommandBuilder(c_dataAdapter_Customers)

                ' Getting the commands queries the schema, so the connection must be usable here,
                ' before Fill.
                .InsertCommand = builder.GetInsertCommand()
                .DeleteCommand = builder.GetDeleteCommand()
                .UpdateCommand = builder.GetUpdateCommand()

                ' Fill the table.
                .Fill(dataTable_Customers)
            End If
            ' The isnull calls in the next expression keep one null part from nulling the whole
            ' column. City Seattle, Region null, PostalCode 98101 gives "Seattle,  98101".
            dataTable_Customers.TableName = "Customers"

            ' Add a calculated column
            dataTable_Customers.Columns.Add("CSZ", GetType(System.String), "isnull(City,'') + ', ' + isnull(Region,'') + ' ' + isnull(PostalCode,'')")

            ' Note: Be sure to set up your expressions to evaluate gracefully when the inputs are
            ' Null, Nothing or the empty string -- depending on what's possible for the actual data.

        End With

        ' Return the data.
        Return dataTable_Customers

    End Function

#End Region

End Class
