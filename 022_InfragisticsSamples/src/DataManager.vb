' Loads whole tables from a Jet database file into DataTables over OLE DB. Common.DataPath reads a
' directory from the registry and appends a data subfolder. DataManager joins that path with the
' database file name to build one lazily created connection, which every adapter shares.
' GetDataTable picks the adapter for the requested table and builds a select of all columns, with
' optional criteria appended. It then fills a new table and reports any failure through the ByRef
' exception instead of throwing.
Imports System.Data.OleDb

Public Class Common
	Private Const DataRegistryKey As String = "Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version20.2\SamplesDirectory"

	''' <summary>
	''' The private constructor blocks instantiation, so only the shared DataPath property is used.
	''' </summary>
	Private Sub New()
	End Sub

	Public Shared ReadOnly Property DataPath() As String
		Get
			' Opened under HKEY_CLASSES_ROOT; when the key is absent this is Nothing and DataPath
			' returns Nothing.
			Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(DataRegistryKey)

			Dim keyValue As String = Nothing

			If key IsNot Nothing Then
				' The key's default value is taken as a directory and the data subfolder is
				' appended directly, so the stored value must end with a separator, e.g.
				' "C:\Samples\" gives "C:\Samples\Legacy\Data\".
				keyValue = CStr(key.GetValue(Nothing)) + "Legacy\Data\"
				key.Close()
			End If

			Return keyValue
		End Get
	End Property
End Class

Public Class DataManager
	#Region "Members"

	''' <summary>
	''' Each table has its own adapter, created on first use and kept for the object's lifetime.
	''' </summary>
	Private _customersDataAdapter As OleDbDataAdapter
	Private _ordersDataAdapter As OleDbDataAdapter
	Private _employeesDataAdapter As OleDbDataAdapter
	Private _orderDetailsDataAdapter As OleDbDataAdapter
	Private _productsDataAdapter As OleDbDataAdapter
	Private _categoriesDataAdapter As OleDbDataAdapter

	Private _connection As OleDbConnection

	' Database must go to the Samples root folder (.\Legacy\Data\)
	Private Shared ReadOnly databaseName As String = "NWind.mdb"
	Private Shared ReadOnly selectStringTemplate As String = "SELECT * FROM [{0}]"

	#End Region ' Members

	#Region "Constructor(s)"

	Public Sub New()

	End Sub

	#End Region

	#Region "Properties"

	Private ReadOnly Property Connection() As OleDbConnection
		Get
			If _connection Is Nothing Then
				' The folder and file name are joined with a backslash to form the Jet Data
				' Source.
				Dim dataSource As String = String.Format("{0}\{1}", Common.DataPath, databaseName)
				Dim connectionString As String = String.Format("Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" + _
					";User ID=Admin;Data Source={0};Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System " + _
					"database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password="""";Jet OLEDB:Engine Type=5;" + _
					"Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactio" + _
					"ns=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Dat" + _
					"abase=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False" + _
					";Jet OLEDB:SFP=False", dataSource)

				' The connection is created once and reused by every adapter and command; it is
				' not opened here, because Fill opens and closes it as needed.
				_connection = New OleDbConnection(connectionString)
			End If

			Return _connection
		End Get
	End Property

	Private ReadOnly Property CustomersDataAdapter() As OleDbDataAdapter
		Get
			If _customersDataAdapter Is Nothing Then
				' The empty select text is only a placeholder, because GetDataTable assigns a new
				' SelectCommand before every Fill.
				_customersDataAdapter = New OleDbDataAdapter(String.Empty, Connection)
			End If

			Return _customersDataAdapter
		End Get
	End Property

	Private ReadOnly Property OrdersDataAdapter() As OleDbDataAdapter
		Get
			If _ordersDataAdapter Is Nothing Then
				_ordersDataAdapter = New OleDbDataAdapter(String.Empty, Connection)
			End If

			Return _ordersDataAdapter
		End Get
	End Property

	Private ReadOnly Property EmployeesDataAdapter() As OleDbDataAdapter
		Get
			If _employeesDataAdapter Is Nothing Then
				_employeesDataAdapter = New OleDbDataAdapter(String.Empty, Connection)
			End If

			Return _employeesDataAdapter
		End Get
	End Property

	Private ReadOnly Property OrderDetailsDataAdapter() As OleDbDataAdapter
		Get
			If _orderDetailsDataAdapter Is Nothing Then
				_orderDetailsDataAdapter = New OleDbDataAdapter(String.Empty, Connection)
			End If

			Return _orderDetailsDataAdapter
		End Get
	End Property

	Private ReadOnly Property ProductsDataAdapter() As OleDbDataAdapter
		Get
			If _productsDataAdapter Is Nothing Then
				_productsDataAdapter = New OleDbDataAdapter(String.Empty, Connection)
			End If

			Return _productsDataAdapter
		End Get
	End Property

	Private ReadOnly Property CategoriesDataAdapter() As OleDbDataAdapter
		Get
			If _categoriesDataAdapter Is Nothing Then
				_categoriesDataAdapter = New OleDbDataAdapter(String.Empty, Connection)
			End If

			Return _categoriesDataAdapter
		End Get
	End Property

	#End Region ' Properties

	#Region "Methods"

	Public Function GetDataTable(ByVal dataTables As DataTables, ByRef exception As Exception) As DataTable
		' Same as the criteria overload, with no criteria appended.
		Return GetDataTable(dataTables, String.Empty, exception)
	End Function

	Public Function GetDataTable(ByVal dataTable As DataTables, ByVal whereCriteria As String, ByRef exception As Exception) As DataTable
		Dim currentDataAdapter As OleDbDataAdapter = Nothing
		' The enum member's name doubles as the table name; the brackets allow names that contain
		' spaces.
		Dim selectString As String = String.Format(selectStringTemplate, dataTable.ToString())

		Select Case dataTable
			Case DataTables.Customers
				currentDataAdapter = CustomersDataAdapter
			Case DataTables.Employees
				currentDataAdapter = EmployeesDataAdapter
			Case DataTables.Orders
				currentDataAdapter = OrdersDataAdapter
			Case DataTables.OrderDetails
				currentDataAdapter = OrderDetailsDataAdapter
				' The enum name has no space, so the real table name is substituted.
				selectString = String.Format(selectStringTemplate, "Order Details")
			Case DataTables.Products
				currentDataAdapter = ProductsDataAdapter
			Case DataTables.Categories
				currentDataAdapter = CategoriesDataAdapter
		End Select

		Dim dataSet As DataTable = Nothing

		' A value outside the handled cases leaves the adapter as Nothing, so Nothing is returned
		' and exception is left untouched.
		If currentDataAdapter IsNot Nothing Then
			' The criteria are appended verbatim after a space, so the caller supplies the whole
			' clause, e.g. "WHERE Country = 'UK'" gives "SELECT * FROM [Customers] WHERE Country =
			' 'UK';".
			Dim selectCommandString As String = String.Format("{0} {1};", selectString, whereCriteria)
			Dim currentSelect As New OleDbCommand(selectCommandString, Connection)
			currentDataAdapter.SelectCommand = currentSelect

			dataSet = New DataTable(dataTable.ToString())

			Try
				currentDataAdapter.Fill(dataSet)
			Catch ex As Exception
				' The table is still returned, empty or partly filled, so callers must check
				' exception, which is never cleared on success.
				exception = ex
			End Try
		End If

		Return dataSet
	End Function

	#End Region ' Methods
End Class
