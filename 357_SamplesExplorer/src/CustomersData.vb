#Region "Namespaces"

Imports System
Imports System.Text
Imports System.Drawing
Imports System.ComponentModel
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms

#End Region

#Region "Namespace_SamplesExplorer_DataSource"

Namespace SamplesExplorer

#Region "DB_Templates"

    ''' <summary>
    ''' All database reading happens in the constructor. The getters only return the data sets
    ''' loaded then, so later changes to the file are not seen.
    ''' </summary>
    Public Class CustomersData

#Region "ODC Connection Templates"

        ''' <summary>
        ''' To connect to the Nwind database, assumed to be in the Common.DataPath.
        ''' 
        ''' The password for the Nwind database is blank.
        ''' The User ID for the database is Admin.
        ''' The Engine type is 5.
        ''' </summary>
        ''' <remarks>This constant is not needed when doing databinding via the designer.  Just change the connection string
        ''' at the form or component level and all your bound controls will automatically pick up the change</remarks>
        Private Const ODC_CONNECTIONSTRING1 As String = _
        "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
         ";User ID=Admin" & _
         ";Data Source="

        ''' <summary>
        ''' This fragment follows the file path, so it starts with a semicolon that ends the Data
        ''' Source value.
        ''' </summary>
        Private Const ODC_CONNECTIONSTRING2 As String = _
            ";Mode=Share Deny None" & _
            ";Extended Properties=""""" & _
            ";Jet OLEDB:System database=""""" & _
            ";Jet OLEDB:Registry Path=""""" & _
            ";Jet OLEDB:Database Password=""""" & _
            ";Jet OLEDB:Engine Type=5" & _
            ";Jet OLEDB:Database Locking Mode=1" & _
            ";Jet OLEDB:Global Partial Bulk Ops=2" & _
            ";Jet OLEDB:Global Bulk Transactions=1" & _
            ";Jet OLEDB:New Database Password=""""" & _
            ";Jet OLEDB:Create System Database=False" & _
            ";Jet OLEDB:Encrypt Database=False" & _
            ";Jet OLEDB:Don't Copy Locale on Compact=False" & _
            ";Jet OLEDB:Compact Without Replica Repair=False" & _
            ";Jet OLEDB:SFP=False"

        ''' <summary>
        ''' Data object name
        ''' </summary>
        ''' <remarks>This data object is assumed to exist in the Common.DataPath directory</remarks>
        Private Const ODC_MDB_NAME As String = "NWind.mdb"

#End Region ' ODC Connection Templates

        ''' <summary>
        ''' Holds the DB at runtime
        ''' </summary>
        Private dsWithEmptyRecords As DataSet
        Private dsWithCustomerRecords As DataSet
        ''' <summary>
        ''' Nothing here opens the connection. Fill opens a closed connection itself and closes it
        ''' again when done.
        ''' </summary>
        Private connNwind As System.Data.OleDb.OleDbConnection
        Private adapterCustomers As OleDbDataAdapter

        ''' <summary>
        ''' Simple default constructor calls the Create Adapter() helper function
        ''' </summary>
        Public Sub New()
            MyBase.New()

            dsWithEmptyRecords = New DataSet
            dsWithCustomerRecords = New DataSet

            ' NWind.mdb can't be opened here (no Jet/OleDb under Mono): the NWindDataFile setting
            ' names a DataSet file of its Customers table (beside the exe) that is read instead;
            ' the empty set is that table with no rows (no customer is in India).
            Dim dataFile As String = System.Configuration.ConfigurationManager.AppSettings("NWindDataFile")
            If Not String.IsNullOrEmpty(dataFile) Then
                dsWithCustomerRecords.ReadXml(DataHelper.DataFilePath(dataFile))
                dsWithEmptyRecords.Tables.Add(dsWithCustomerRecords.Tables("Customers").Clone())
                Return
            End If

            Dim strConnection As New StringBuilder

            ' set the connection string
            strConnection.Append(ODC_CONNECTIONSTRING1)
            strConnection.Append(Common.DataPath)
            ' With a DataPath of C:\Samples, this gives Data Source=C:\Samples\NWind.mdb.
            strConnection.Append("\"c)
            strConnection.Append(ODC_MDB_NAME)
            strConnection.Append(ODC_CONNECTIONSTRING2)

            ' This must be set before the adapters below are created, because each one queries the
            ' database immediately.
            connNwind = New System.Data.OleDb.OleDbConnection
            connNwind.ConnectionString = strConnection.ToString

            ' create the data adapter for the table
            ' we go the populated recordset into dsWithCustomerRecords
            ' and the empty recordset into dsWithEmptyRecords
            ' (if we are working in a desktop form application, just use
            ' one data set instead of two)
            ' 
            CreateCustomersAdapter()
            ' This runs last, so adapterCustomers ends up holding this adapter, not the one that
            ' reads all customers.
            CreateEmptyRecordsAdapter()

        End Sub ' New

        ''' <summary>
        ''' Return a data set with no customer records.
        ''' </summary>
        ''' <returns>Empty Dataset</returns>
        Public Function GetEmptyRecords() As DataSet
            ' The same instance is returned on every call, so changes made by one caller are seen
            ' by all callers.
            Return dsWithEmptyRecords
        End Function 'GetEmptyRecords

        ''' <summary>
        ''' Return a data set filled with customer records.
        ''' </summary>
        ''' <returns>DataSet containing customers</returns>
        Public Function GetCustomers() As DataSet
            ' The same instance is returned on every call. A loading failure is raised by the
            ' constructor instead.
            Return dsWithCustomerRecords
        End Function ' GetCustomers

        ''' <summary>
        ''' Create an OLE DB data adapter - which reads from the database.
        ''' We won't need this when working without a database (either file based or
        ''' RDBMS). Just target the relative path to the file (for file based) -
        ''' but for this example, we do have a database, so we create a data adapter
        ''' to read from the database sample.
        ''' </summary>
        Private Sub CreateEmptyRecordsAdapter()

            Dim myReader As New OleDbDataAdapter

            Me.adapterCustomers = myReader

            ' Any exception is passed on to the caller. A missing or unreadable database makes the
            ' constructor fail instead of leaving this data set without a Customers table.
            Try
                myReader.SelectCommand = New OleDbCommand("SELECT * FROM Customers WHERE Country = '" & "India" & "'", connNwind)
                myReader.Fill(dsWithEmptyRecords, "Customers")

            Catch ex As System.Exception
                Throw
            End Try

        End Sub ' CreateEmptyRecordsAdapter

        ''' <summary>
        ''' Create an OLE DB data adapter - which reads from the database.
        ''' We won't need this when working without a database (either file based or
        ''' RDBMS). Just target the relative path to the file (for file based) -
        ''' but for this example, we do have a database, so we create a data adapter
        ''' to read from the database sample.
        ''' </summary>
        Private Sub CreateCustomersAdapter()

            Dim myReader As New OleDbDataAdapter

            Me.adapterCustomers = myReader

            ' A failure here is passed on in the same way instead of leaving this data set without
            ' customer rows.
            Try
                myReader.SelectCommand = New OleDbCommand("SELECT * FROM Customers", connNwind)
                myReader.Fill(dsWithCustomerRecords, "Customers")

            Catch ex As System.Exception
                Throw
            End Try

        End Sub ' CreateCustomersAdapter


    End Class ' CustomersData

#End Region ' DB_Templates

End Namespace ' SamplesExplorer

#End Region ' Namespace SamplesExplorer
