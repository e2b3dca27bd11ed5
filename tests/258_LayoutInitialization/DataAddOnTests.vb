' Runs the layout sample's two data add-ons against SQLite databases built here. xUnit makes a new
' instance for each test, so the constructor gives every test its own freshly filled in-memory
' database. Dispose closes that connection, which discards the data. One test uses a temporary
' file instead, so that a closed connection still reaches the table.
Imports Layout_Initialization
Imports Mono.Data.Sqlite
Imports Xunit

''' <summary>
''' The form's two buttons bind the grid to what these add-ons return; its InitializeLayout picks the
''' layout by the data set's name and reads the columns below. Given a connection (here SQLite, as
''' Mono has no OleDb) they run their queries on it.
''' </summary>
Public Class DataAddOnTests
    Implements IDisposable

    ''' <summary>
    ''' A ":memory:" database lives only as long as this connection, and any other connection would
    ''' see an empty database.
    ''' </summary>
    Private ReadOnly connection As New SqliteConnection("Data Source=:memory:")

    Public Sub New()
        connection.Open()
        ' The columns match those the tests below expect the customers layout to read.
        Run("CREATE TABLE Customers (CustomerID TEXT PRIMARY KEY, CompanyName TEXT, ContactName TEXT, ContactTitle TEXT, Address TEXT, City TEXT, Region TEXT, PostalCode TEXT, Country TEXT, Phone TEXT, Fax TEXT)")
        Run("INSERT INTO Customers VALUES ('ALFKI', 'Alfreds Futterkiste', 'Maria Anders', 'Sales', 'Obere Str. 57', 'Berlin', NULL, '12209', 'Germany', '030-0074321', '030-0076545')")
        ' The doubled quote is SQL's escape for a single quote inside the literal.
        Run("INSERT INTO Customers VALUES ('BONAP', 'Bon app''', 'Laurence Lebihan', 'Owner', '12, rue des Bouchers', 'Marseille', NULL, '13008', 'France', '91.24.45.40', '91.24.45.41')")
        Run("CREATE TABLE Orders (OrderID INTEGER PRIMARY KEY, CustomerID TEXT, OrderDate TEXT, RequiredDate TEXT, ShippedDate TEXT, Freight REAL)")
        ' ALFKI gets two orders and BONAP one, so the relation test can tell the parents apart.
        Run("INSERT INTO Orders VALUES (10643, 'ALFKI', '1997-08-25', '1997-09-22', '1997-09-02', 29.46)")
        Run("INSERT INTO Orders VALUES (10692, 'ALFKI', '1997-10-03', '1997-10-31', '1997-10-13', 61.02)")
        Run("INSERT INTO Orders VALUES (10331, 'BONAP', '1996-10-16', '1996-11-27', '1996-10-21', 10.19)")
    End Sub

    ''' <summary>
    ''' Each statement runs in its own command, which is disposed once it has run.
    ''' </summary>
    Private Sub Run(ByVal sql As String)
        Using command As New SqliteCommand(sql, connection)
            command.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        connection.Dispose()
    End Sub

    <Fact>
    Public Sub CustomersButtonData_IsTheCustomersDataSet_WithTheColumnsItsLayoutSetsUp()
        Dim data As DataSet = New clsCustomerData().RetrieveDataSet(connection)
        Assert.Equal("Customers", data.DataSetName)
        Dim customers As DataTable = data.Tables("Customers")
        Assert.Equal(2, customers.Rows.Count)
        For Each key As String In {"CustomerID", "CompanyName", "ContactName", "ContactTitle", "Address", "City", "Region", "PostalCode", "Country", "Phone", "Fax"}
            Assert.True(customers.Columns.Contains(key), key)
        Next
        ' Expecting ALFKI in the first row relies on the add-on returning rows in insertion order.
        Assert.Equal("Alfreds Futterkiste", customers.Rows(0)("CompanyName"))
    End Sub

    <Fact>
    Public Sub OrdersButtonData_RelatesEachCustomerToItsOrders()
        Dim data As DataSet = New clsOrderData().RetrieveDataSet(connection)
        Assert.Equal("Orders", data.DataSetName)
        ' Single requires exactly one relation in the set.
        Dim relation As DataRelation = data.Relations.Cast(Of DataRelation)().Single()
        Assert.Same(data.Tables("Customers"), relation.ParentTable)
        Assert.Same(data.Tables("Orders"), relation.ChildTable)
        For Each key As String In {"CustomerID", "CompanyName", "City", "Country"}
            Assert.True(relation.ParentTable.Columns.Contains(key), key)
        Next
        For Each key As String In {"CustomerID", "OrderID", "OrderDate", "RequiredDate", "ShippedDate"}
            Assert.True(relation.ChildTable.Columns.Contains(key), key)
        Next
        Dim alfki As DataRow = relation.ParentTable.Select("CustomerID = 'ALFKI'").Single()
        ' CLng makes the IDs comparable with the Long literals, and the sort removes any
        ' dependence on child row order.
        Assert.Equal({10643L, 10692L}, alfki.GetChildRows(relation).Select(Function(r) CLng(r("OrderID"))).OrderBy(Function(id) id).ToArray())
    End Sub

    <Fact>
    Public Sub AddOns_OpenAClosedConnectionForTheRead_AndCloseItAgain()
        ' A file with a GUID name is used because an in-memory database would vanish when the
        ' connection closes, and the unique name keeps runs apart.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "258_layout_" & Guid.NewGuid().ToString("N") & ".db")
        Try
            Using closed As New SqliteConnection("Data Source=" & file)
                closed.Open()
                Using command As New SqliteCommand("CREATE TABLE Customers (CustomerID TEXT, CompanyName TEXT, ContactName TEXT, ContactTitle TEXT, Address TEXT, City TEXT, Region TEXT, PostalCode TEXT, Country TEXT, Phone TEXT, Fax TEXT)", closed)
                    command.ExecuteNonQuery()
                End Using
                ' Closed before the call, so the add-on has to open the connection itself.
                closed.Close()

                Dim data As DataSet = New clsCustomerData().RetrieveDataSet(closed)
                Assert.Equal(0, data.Tables("Customers").Rows.Count)
                ' Closed again after the read: the add-on leaves a connection it opened in the
                ' state it found it.
                Assert.Equal(ConnectionState.Closed, closed.State)
            End Using
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub OrdersData_WithoutAnOrdersTable_Throws_SoTheFormLeavesTheGridEmpty()
        ' This drops the table only in this test's own database.
        Run("DROP TABLE Orders")
        Assert.ThrowsAny(Of Exception)(Function() New clsOrderData().RetrieveDataSet(connection))
        ' A connection that was already open stays open after the failed read.
        Assert.Equal(ConnectionState.Open, connection.State)
    End Sub
End Class
