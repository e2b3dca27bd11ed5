Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlTypes


Namespace SamplesExplorer
''' <summary>
''' Loads invoices and their detail lines into one DataSet linked by InvoiceID, fetches customer,
''' ship-to, date and product rows on demand for binding, and writes edited detail lines back. Every
''' getter returns Nothing, 0 or "" while DBExists is False.
''' </summary>
Public Class clsADOInvoices


	Private m_dbPath As clsSamplesPath

	Private m_dsInvoices As DataSet
	Private m_dcInvcInvoiceID As DataColumn
	Private m_dcDetlInvoiceID As DataColumn
	Private m_relInvoiceDetails As DataRelation
	Private m_dcnInvoices As OleDbConnection

	' Data Adapters
	'
	Private m_daInvoices As OleDbDataAdapter		' Master table adapter
	Private m_daCustomer As OleDbDataAdapter
	Private m_daShipTo As OleDbDataAdapter
	Private m_daInvoiceDetails As OleDbDataAdapter	' Details table adapter

	' Command Builder
	Private m_dcbInvoiceDetails As OleDbCommandBuilder

	' Set to TRUE if database loaded OK
	'
	Private m_dbExists As Boolean = False

	' An extra table to hold the date for the current invoice
	'
	Private m_dtInvoiceDate As DataTable

	' Connection string parts; the full path to the database file goes between them
	'
	Private Const ODC_CONNECTIONSTRING1 As String = _
		  "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source="
	Private Const ODC_CONNECTIONSTRING2 As String = _
		  ";Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"

	Private Const ODC_MDB_NAME				As String = "UltraGrid.mdb"

	' Table, column and relation names
	'
	Private m_Customers                     As String = DATA_CUSTOMERS
	Private m_Invoices                      As String = Me.DATA_INVOICES
	Private m_InvoiceDtails                 As String = Me.DATA_INVOICEDETAILS
	'
	Private Const DATA_INVOICEDETAILS		As String = "InvoiceDetails"
	Private Const DATA_INVOICES				As String = "Invoices"
	Private Const DATA_INVOICEID			As String = "InvoiceID"
	Private Const DATA_CUSTOMERS			As String = "Customers"
	Private Const DATA_CUSTOMERID			As String = "CustomerID"
	Private Const DATA_SHIPTO				As String = "ShipTo"
	Private Const DATA_INVOICEDATE			As String = "InvoiceDate"
	Private Const DATA_PRODUCTS				As String = "Products"

	' Columns in the DETAILS table
	Private Const COL_QUANTITY		= 0
	Private Const COL_INVOICE_ID	= 2
	Private Const COL_DETAILID		= 3
	Private Const COL_PRODUCTID		= 4

	''' <summary>
	''' DBExists ends up True only if every step below finishes. Any exception is swallowed and
	''' leaves the object unusable, with the getters returning their empty values.
	''' </summary>
	Public Sub New()
		' If required Access DBs not found then just return
		'
		m_dbPath = New clsSamplesPath
		'
		m_dbExists = clsSamplesPath.DirectoriesFound
		If Not m_dbExists Then Return
		' If an error is thrown while creating the connection and data objects, m_dbExists must not remain True.
		m_dbExists = False

		Try
			' Need a dataset to do the work
			'
			CreateConnection()
			m_dsInvoices = New DataSet

			' Tables must be mapped in a particular order for correct functioning
			'
			CreateInvoiceDetailsAdapter()
			CreateInvoiceListAdapter()

			' Create dataset tables and relationships etc
			'
			CreateDataColumns()
			' Both tables must be filled and their InvoiceID columns captured before the relation
			' can be built.
			CreateDataRelations()

			' Temp table for holding invoice date
			'
			CreateInvoiceDateTable()

			' Get extra tables that play a part in editing
			'
			GetTables()

			' All OK
			'
			m_dbExists = True

		Catch
		End Try

	End Sub

	Private Sub CreateDataColumns()

		' Columns need to be created for establishing data relations
		With m_dsInvoices

			' Used for establishing data relation between Master and Detail tables
			m_dcInvcInvoiceID = .Tables(DATA_INVOICES).Columns(DATA_INVOICEID)
			m_dcDetlInvoiceID = .Tables(DATA_INVOICEDETAILS).Columns(DATA_INVOICEID)
		End With

	End Sub
	Private Sub CreateInvoiceDateTable()
		m_dtInvoiceDate = New DataTable

		With m_dtInvoiceDate

			.TableName = DATA_INVOICEDATE
			With .Columns
				.Add(DATA_INVOICEDATE)
				.Item(DATA_INVOICEDATE).DataType = Type.GetType("System.DateTime")
			End With

		End With

		' Add to dataset
		'
		m_dsInvoices.Tables.Add(m_dtInvoiceDate)

	End Sub

	''' <summary>
	''' The relation is added with its default constraints. Invoices.InvoiceID must therefore be
	''' unique, and every detail row's InvoiceID must exist in Invoices. Otherwise Add throws and
	''' the constructor leaves DBExists False.
	''' </summary>
	Private Sub CreateDataRelations()

		' Establish the column relationships & default binding path
		m_relInvoiceDetails = New DataRelation(DATA_INVOICEDETAILS, m_dcInvcInvoiceID, m_dcDetlInvoiceID)
		With m_dsInvoices.Relations
			.Add(m_relInvoiceDetails)
		End With
	End Sub

	Private Sub CreateInvoiceListAdapter()

		m_daInvoices = New OleDbDataAdapter
		With m_daInvoices

			' Select by SQL
			'
			.SelectCommand = New OleDbCommand("Select * FROM Invoices", m_dcnInvoices)

			' Explicitly map the InvoiceID column
			'
			.TableMappings.AddRange( _
								New System.Data.Common.DataTableMapping() _
								{New System.Data.Common.DataTableMapping( _
								"Table", DATA_INVOICES, _
								New System.Data.Common.DataColumnMapping() _
								{New System.Data.Common.DataColumnMapping( _
								DATA_INVOICEID, _
								DATA_INVOICEID)})})

			' Put data into master table
			.Fill(m_dsInvoices, DATA_INVOICES)

		End With

	End Sub

	''' <summary>
	''' Replaces the customer rows with those for CustomerID and returns True if at least one row
	''' was found. The Customers table exists only after the first Fill, so it is cleared only when
	''' an earlier adapter exists.
	''' </summary>
	Private Function CreateCustomerAdapter(ByVal CustomerID As Integer) As Boolean

		' Make changes only if neecessary
		'
		If Not m_daCustomer Is Nothing Then
			m_daCustomer = Nothing
			' Clearing before the fill keeps rows from a previously shown customer out of the
			' table.
			m_dsInvoices.Tables(DATA_CUSTOMERS).Clear()
		End If

		m_daCustomer = New OleDbDataAdapter

		' Create SQL statement
		'
		Dim SQL As String = "SELECT "
		SQL &= "FirstName, "
		SQL &= "LastName, "
		SQL &= "Address, "
		SQL &= "City, "
		SQL &= "Region, "
		SQL &= "PostalCode, "
		SQL &= "Country "
		SQL &= "FROM Customers "
		SQL &= "WHERE "
		SQL &= "CustomerID = ?"

		With m_daCustomer

			' Select by SQL
			'
			.SelectCommand = New OleDbCommand(SQL, m_dcnInvoices)
			' OleDb binds ? placeholders by position, not by name, so this single parameter fills
			' the only ?.
			.SelectCommand.Parameters.AddWithValue(DATA_CUSTOMERID, CustomerID)

			' Explicitly map the CustomerID column
			'
			.TableMappings.AddRange( _
								New System.Data.Common.DataTableMapping() _
								{New System.Data.Common.DataTableMapping( _
								"Table", DATA_CUSTOMERS, _
								New System.Data.Common.DataColumnMapping() _
								{New System.Data.Common.DataColumnMapping( _
								DATA_CUSTOMERID, _
								DATA_CUSTOMERID)})})

			' Put data into customers table
			.Fill(m_dsInvoices, DATA_CUSTOMERS)

		End With

		If m_dsInvoices.Tables(DATA_CUSTOMERS).Rows.Count > 0 Then
			Return True
		End If

		Return False

	End Function

	''' <summary>
	''' Same pattern as the customer lookup, for the ShipTo table. Returns True when the customer
	''' has at least one ship-to row.
	''' </summary>
	Private Function CreateShipToAdapter(ByVal CustomerID As Integer) As Boolean

		' Make changes only if neecessary
		'
		If Not m_daShipTo Is Nothing Then
			m_daShipTo = Nothing
			m_dsInvoices.Tables(DATA_SHIPTO).Clear()
		End If

		m_daShipTo = New OleDbDataAdapter

		' Create SQL statement
		'
		Dim SQL As String = "SELECT "
		SQL &= "Attention, "
		SQL &= "Address1, "
		SQL &= "Address2, "
		SQL &= "City, "
		SQL &= "Region, "
		SQL &= "PostalCode, "
		SQL &= "Country "
		SQL &= "FROM ShipTo "
		SQL &= "WHERE "
		SQL &= "CustomerID = ?"

		With m_daShipTo

			' Select by SQL
			'
			.SelectCommand = New OleDbCommand(SQL, m_dcnInvoices)
			.SelectCommand.Parameters.AddWithValue(DATA_CUSTOMERID, CustomerID)

			' Explicitly map the CustomerID column
			'
			.TableMappings.AddRange( _
								New System.Data.Common.DataTableMapping() _
								{New System.Data.Common.DataTableMapping( _
								"Table", DATA_SHIPTO, _
								New System.Data.Common.DataColumnMapping() _
								{New System.Data.Common.DataColumnMapping( _
								DATA_CUSTOMERID, _
								DATA_CUSTOMERID)})})

			' Put data into ship-to table
			.Fill(m_dsInvoices, DATA_SHIPTO)

		End With

		If m_dsInvoices.Tables(DATA_SHIPTO).Rows.Count > 0 Then
			Return True
		End If

		Return False

	End Function

	''' <summary>
	''' This is the only adapter used for saving. The command builder derives its UPDATE and DELETE
	''' statements from this SELECT. It needs the SELECT to include the table's primary key or a
	''' unique column; without one, UpdateDetails fails.
	''' </summary>
	Private Sub CreateInvoiceDetailsAdapter()

		' InvoiceDetails
		Dim SQL As String

		SQL = "SELECT "
		SQL += "Quantity, "
		SQL += "InvoiceID, "
		SQL += "DetailID, "
		SQL += "ProductID "
		SQL += "FROM InvoiceDetails"

		m_daInvoiceDetails = New OleDbDataAdapter
		With m_daInvoiceDetails

			' Select by SQL
			'
			.SelectCommand = New OleDbCommand(SQL, m_dcnInvoices)

			' Explicitly map the InvoiceID column
			'
			.TableMappings.AddRange( _
								New System.Data.Common.DataTableMapping() _
								{New System.Data.Common.DataTableMapping( _
								"Table", DATA_INVOICEDETAILS, _
								New System.Data.Common.DataColumnMapping() _
								{New System.Data.Common.DataColumnMapping( _
								DATA_INVOICEID, _
								DATA_INVOICEID)})})


			' The command builder gets the table information from the database
			' It will generate any statement required for updates, deletions and insertions.
			'
			m_dcbInvoiceDetails = New OleDbCommandBuilder(m_daInvoiceDetails)

			.Fill(m_dsInvoices, DATA_INVOICEDETAILS)

		End With

	End Sub

	''' <summary>
	''' The connection is only configured here. Fill, GetTables and UpdateDetails open it when they
	''' need it.
	''' </summary>
	Private Sub CreateConnection()
		' Create connection object
		'  - this is used for all interactions with the database
		m_dcnInvoices = New OleDbConnection

		' Full path to the folder of the database file
		'
		Dim connectionPath As String = clsSamplesPath.AccessDBPath & "\"

		' Make connection string
		m_dcnInvoices.ConnectionString = _
			ODC_CONNECTIONSTRING1 & connectionPath & ODC_MDB_NAME & _
			ODC_CONNECTIONSTRING2

	End Sub

	''' <summary>
	''' Returns the data member name to bind to, or "" when no customer row was found, so callers
	''' can test for "" before binding.
	''' </summary>
	Friend Function GetCustomerMember(ByVal CustomerID As Integer) As String

		' Fill the data grids if the customer can be found
		'
		If CreateCustomerAdapter(CustomerID) Then
			Return DATA_CUSTOMERS
		End If

		' Return empty string if false
		'
		Return ""

	End Function

	Friend Function GetInvoiceDateMember(ByVal InvoiceDate As Date) As String

		' Set up the date row for binding
		'
		If CreateDateRow(InvoiceDate) Then
			Return DATA_INVOICEDATE
		End If

		' Return empty string if false
		'
		Return ""

	End Function

	''' <summary>
	''' Keeps exactly one row in the InvoiceDate table, holding the given date. Always returns True.
	''' </summary>
	Private Function CreateDateRow(ByVal InvoiceDate As Date) As Boolean

		' Add a date row to the date table. This member is used
		' to bind the user form date field (editable).
		'
		Dim rowDate As DataRow = m_dtInvoiceDate.NewRow
		Dim dtDate As DataTable = m_dtInvoiceDate

		' There should only ever be one row here at any time
		'
		With dtDate
			If .Rows.Count = 0 Then
				.Rows.Add(rowDate)
			Else
				' The previous row was already accepted, so Delete only marks it. The table-level
				' AcceptChanges below removes it for good, leaving one row.
				.Rows(0).Delete()
				.Rows.Add(rowDate)
			End If

			' Set the invoice date for this invoice
			'
			rowDate.Item(DATA_INVOICEDATE) = InvoiceDate

			' Accepting leaves the new row Unchanged, so only later edits through the bound field
			' show up as changes.
			rowDate.AcceptChanges()
			.AcceptChanges()
		End With

		Return True

	End Function

	Friend Function GetShipToMember(ByVal CustomerID As Integer) As String

		' Fill the data grids if the customer can be found
		'
		If CreateShipToAdapter(CustomerID) Then
			Return DATA_SHIPTO
		End If

		' Return empty string if false
		'
		Return ""

	End Function

	Friend ReadOnly Property DBExists() As Boolean
		Get
			Return m_dbExists
		End Get
	End Property

	Friend ReadOnly Property InvoiceCount() As Integer
		Get
			If m_dbExists Then
				Return m_dsInvoices.Tables(DATA_INVOICES).Rows.Count
			End If

			Return 0
		End Get
	End Property

	Friend ReadOnly Property GetDataSet() As DataSet
		Get
			If m_dbExists Then
				Return m_dsInvoices
			End If

			Return Nothing
		End Get
	End Property

	Friend ReadOnly Property GetRootMember() As String
		Get
			If m_dbExists Then
				Return DATA_INVOICES
			End If

			Return ""
		End Get
	End Property

	Friend ReadOnly Property GetProducts() As DataTable
		Get
			If m_dbExists Then
				Return m_dsInvoices.Tables(DATA_PRODUCTS)
			End If

			Return Nothing
		End Get
	End Property


	''' <summary>
	''' Data member path for the detail band: the root table name, a dot, then the relation name.
	''' The relation was created with the same name as the details table.
	''' </summary>
	Friend ReadOnly Property GetInvoiceDetails() As String
		Get
			If m_dbExists Then
				' Name of the relation member
				Return DATA_INVOICES & "." & DATA_INVOICEDETAILS
			End If

			Return ""
		End Get
	End Property

	''' <summary>
	''' ProductID must match a row with a non-null SKU. Otherwise Read finds no row or the value is
	''' DBNull, and GetString throws. The query runs on its own connection built from the same
	''' string, so the shared connection is left as it was.
	''' </summary>
	Friend Function GetSKU(ByVal ProductID As Integer) As String
		Dim Connection As OleDbConnection
		Dim Command As OleDbCommand

		' Use separate connection for safety
		'
		Connection = New OleDbConnection(m_dcnInvoices.ConnectionString)

		' Get reader
		Command = New OleDbCommand
		With Command
			.CommandText = "SELECT SKU " & _
						   "FROM Products " & _
						   "WHERE ProductID = ?"
			.Parameters.AddWithValue("ProductID", ProductID)
			.Connection = Connection
			.CommandType = CommandType.Text

			' Open database and execute reader
			If .Connection.State = ConnectionState.Open Then
				.Connection.Close()
			End If
			.Connection.Open()
			Dim Reader As OleDbDataReader = Nothing
			Try
				Reader = Command.ExecuteReader

				' Get data
				With Reader
					.Read()
					GetSKU = .GetString(0)
				End With
			Finally
				' Tidy up
				'
				If Reader IsNot Nothing Then Reader.Close()
				.Connection.Close()
			End Try
		End With

	End Function

	Friend Function GetName(ByVal ProductID As Integer) As String
		Dim Connection As OleDbConnection
		Dim Command As OleDbCommand

		' Use separate connection for safety
		'
		Connection = New OleDbConnection(m_dcnInvoices.ConnectionString)

		' Get reader
		Command = New OleDbCommand
		With Command
			.CommandText = "SELECT Name " & _
						   "FROM Products " & _
						   "WHERE ProductID = ?"
			.Parameters.AddWithValue("ProductID", ProductID)
			.Connection = Connection
			.CommandType = CommandType.Text

			' Open database and execute reader
			If .Connection.State = ConnectionState.Open Then
				.Connection.Close()
			End If
			.Connection.Open()
			Dim Reader As OleDbDataReader = Nothing
			Try
				Reader = Command.ExecuteReader

				' Get data
				With Reader
					.Read()
					GetName = .GetString(0)
				End With
			Finally
				' Tidy up
				'
				If Reader IsNot Nothing Then Reader.Close()
				.Connection.Close()
			End Try
		End With

	End Function

	''' <summary>
	''' Unlike GetSKU and GetName, this runs on the shared connection. It closes that connection
	''' first if it is open and closes it again at the end, so the shared connection is closed after
	''' a successful call. GetDecimal requires UnitCost to be a decimal or currency column.
	''' </summary>
	Friend Function GetPrice(ByVal ProductID As Integer) As Decimal
		Dim Connection As OleDbConnection
		Dim Command As OleDbCommand

		Connection = New OleDbConnection(m_dcnInvoices.ConnectionString)

		' Get reader
		Command = New OleDbCommand
		With Command
			.CommandText = "SELECT UnitCost " & _
						   "FROM Products " & _
						   "WHERE ProductID = ?"
			.Parameters.AddWithValue("ProductID", ProductID)
			.Connection = m_dcnInvoices
			.CommandType = CommandType.Text

			' Open database and execute reader
			If .Connection.State = ConnectionState.Open Then
				.Connection.Close()
			End If
			.Connection.Open()
			Dim Reader As OleDbDataReader = Nothing
			Try
				Reader = Command.ExecuteReader

				' Get data
				With Reader
					.Read()
					GetPrice = .GetDecimal(0)
				End With
			Finally
				' Tidy up
				'
				If Reader IsNot Nothing Then Reader.Close()
				.Connection.Close()
			End Try

		End With

	End Function

	''' <summary>
	''' Loads the whole Products table through a TableDirect command. A failure to open here is
	''' ignored; Fill then tries the connection itself, and its exception reaches the constructor.
	''' </summary>
	Private Sub GetTables()

		' Get an extra table that is required for providing 
		' linked values for editing by the user
		'
		Dim Command As New OleDbCommand
		With Command
			.Connection = m_dcnInvoices
			Try
				If Not m_dcnInvoices.State = ConnectionState.Open Then
					m_dcnInvoices.Open()
				End If
			Catch
			End Try

			.CommandType = CommandType.TableDirect
			GetTable(Command, DATA_PRODUCTS)
		End With

	End Sub

	''' <summary>
	''' Writes added, changed and deleted detail rows through the command builder's statements.
	''' Returns False if the connection cannot be opened or the update throws; the exception is not
	''' passed on.
	''' </summary>
	Public Function UpdateDetails() As Boolean

		' Open database if necessary
		Dim Problem As Exception
		Dim bRetVal As Boolean = True

		Try
			If Not m_dcnInvoices.State = ConnectionState.Open Then
				m_dcnInvoices.Open()
			End If
		Catch Problem
			bRetVal = False
		End Try

		If bRetVal Then

			' Update the database
			Try
				m_daInvoiceDetails.Update(m_dsInvoices, DATA_INVOICEDETAILS)
			Catch Problem
				bRetVal = False
			End Try

		End If

		Return bRetVal

	End Function

	''' <summary>
	''' sc must already have its connection and CommandType set. Its CommandText is overwritten with
	''' the table name, which also becomes the DataSet table name.
	''' </summary>
	Private Sub GetTable(ByVal sc As OleDbCommand, ByVal TableName As String)

		' Fill the custom data table
		Dim da As New OleDbDataAdapter

		sc.CommandText = TableName
		da.SelectCommand = sc
		da.Fill(m_dsInvoices, TableName)

	End Sub

End Class

Friend Class clInvoiceData

	' Class variables
	Public InvoiceID As Integer
	Public CustomerID As Integer
	Public Description As String
	Public InvoiceDate As Date
	Public Total As Decimal

End Class
End Namespace
