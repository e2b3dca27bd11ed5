Imports System.ComponentModel
Imports System.Data
Imports System.IO

Namespace SamplesExplorer
''' <summary>
''' The employees and their orders (relation Employees_Orders on EmployeeID), the data set that
''' frmRowEditTemplate and frmRowLayoutGroups bind. The table adapters fill it.
''' </summary>
<DesignerCategory("code")>
Public Class dsEmployees
    Inherits DataSet

    Public Sub New()
        Me.DataSetName = "dsEmployees"
        Dim employees As DataTable = Me.Tables.Add("Employees")
        AddColumns(employees, "EmployeeID:i LastName FirstName Title TitleOfCourtesy BirthDate:d HireDate:d Address City Region PostalCode Country HomePhone Extension Photo:b Notes ReportsTo:i")
        employees.PrimaryKey = New DataColumn() {employees.Columns("EmployeeID")}
        Dim orders As DataTable = Me.Tables.Add("Orders")
        AddColumns(orders, "OrderID:i CustomerID EmployeeID:i OrderDate:d RequiredDate:d ShippedDate:d ShipVia:i Freight:m ShipName ShipAddress ShipCity ShipRegion ShipPostalCode ShipCountry")
        orders.PrimaryKey = New DataColumn() {orders.Columns("OrderID")}
        Me.Relations.Add("Employees_Orders", employees.Columns("EmployeeID"), orders.Columns("EmployeeID"))
    End Sub

    ''' <summary>Adds a column per "name" or "name:type" (i Integer, d Date, m Decimal, b picture bytes; String otherwise).</summary>
    Private Shared Sub AddColumns(ByVal table As DataTable, ByVal columns As String)
        For Each column As String In columns.Split(" "c)
            Dim parts As String() = column.Split(":"c)
            Dim type As Type = GetType(String)
            If parts.Length > 1 Then
                Select Case parts(1)
                    Case "i" : type = GetType(Integer)
                    Case "d" : type = GetType(DateTime)
                    Case "m" : type = GetType(Decimal)
                    Case "b" : type = GetType(Byte())
                End Select
            End If
            table.Columns.Add(parts(0), type)
        Next
    End Sub

    Public ReadOnly Property Employees() As DataTable
        Get
            Return Me.Tables("Employees")
        End Get
    End Property

    Public ReadOnly Property Orders() As DataTable
        Get
            Return Me.Tables("Orders")
        End Get
    End Property

End Class
End Namespace

Namespace SamplesExplorer.dsEmployeesTableAdapters
''' <summary>
''' Fills a table of dsEmployees with the rows of the table of the same name in the DataSet file
''' that the EmployeesDataFile setting names (beside the exe); the samples' Access database can't
''' be opened under Mono.
''' </summary>
Public MustInherit Class EmployeesDataAdapterBase
    Inherits Component

    Public Property ClearBeforeFill() As Boolean = True

    ''' <summary>The Access connection the callers set; kept (the data file is read instead).</summary>
    Public Property Connection() As System.Data.OleDb.OleDbConnection

    Public Function Fill(ByVal table As DataTable) As Integer
        Dim dataFile As String = System.Configuration.ConfigurationManager.AppSettings("EmployeesDataFile")
        Dim source As New DataSet
        source.ReadXml(DataHelper.DataFilePath(dataFile))
        If Me.ClearBeforeFill Then
            table.Clear()
        End If
        Dim rows As DataTable = source.Tables(table.TableName)
        For Each row As DataRow In rows.Rows
            table.LoadDataRow(row.ItemArray, True)
        Next
        Return rows.Rows.Count
    End Function

End Class

Public Class EmployeesTableAdapter
    Inherits EmployeesDataAdapterBase
End Class

Public Class OrdersTableAdapter
    Inherits EmployeesDataAdapterBase
End Class
End Namespace
