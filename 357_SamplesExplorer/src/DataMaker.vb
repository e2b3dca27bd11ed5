' Builds in-memory sample data: a customers table with five fixed names, an orders table with
' random orders per customer, and a products table with five fixed names and random stock. Each
' public property rebuilds all three tables through CreateTables and returns a new DataSet.
' TwoBands starts from OneBand and ThreeBands starts from TwoBands, so each adds one table and one
' relation to the previous level. The tables, the ordIDs list and rnd are shared state that every
' rebuild overwrites or reuses.
Imports System.Data
Namespace SamplesExplorer
Public Class DataMaker
    ''' <summary>
    ''' Every property read replaces these with new tables, so adding them to a new DataSet never
    ''' meets a table that already belongs to an earlier DataSet.
    ''' </summary>
    Private Shared tblCust, tblOrd, tblProd As DataTable
    Private Shared ordIDs As New ArrayList
    ''' <summary>
    ''' Seeded from the current millisecond, so the seed is 0 to 999 and the data differs between
    ''' runs.
    ''' </summary>
    Private Shared rnd As New Random(System.DateTime.Now.Millisecond)

    'Creates the customers table
    Private Shared Sub CreateCustomersTable()
        tblCust = New DataTable("customers")
        Dim col As New DataColumn("custID", GetType(Int32))
        tblCust.Columns.Add(col)
        tblCust.PrimaryKey = New DataColumn() {col}
        col = New DataColumn("fname", GetType(String))
        tblCust.Columns.Add(col)
        col = New DataColumn("lname", GetType(String))
        tblCust.Columns.Add(col)
        col = New DataColumn("firstContact", GetType(DateTime))
        tblCust.Columns.Add(col)
    End Sub

    'Fill the customers table with data
    Private Shared Sub FillCustomersTable()
        Dim custs() As String = {"Mike Finnigan", "Claudia Vanst", _
                              "Paul Forrest", "Dirk Spiggler", "Abraham Lincoln"}
        ' dates(4) declares five elements, 0 to 4, paired by index with the five names.
        Dim dates(4) As DateTime
        dates(0) = Now.AddYears(-2)
        dates(1) = Now.AddMonths(-1).AddMinutes(19).AddSeconds(2)
        dates(2) = Now.AddHours(-4).AddMinutes(3).AddSeconds(7)
        dates(3) = Now.AddDays(-1).AddMinutes(123).AddSeconds(12)
        dates(4) = Now.AddMonths(-1).AddMinutes(19).AddSeconds(3)

        Dim row As DataRow
        Dim s() As String

        For i As Int32 = 0 To custs.Length - 1
            row = tblCust.NewRow
            ' Each name has exactly one space, so s(0) is the first name and s(1) the last.
            s = custs(i).Split(" "c)
            ' The IDs run 1 to 5 in name order.
            row("custID") = i + 1
            row("fname") = s(0)
            row("lname") = s(1)
            row("firstContact") = dates(i)

            tblCust.Rows.Add(row)
        Next
    End Sub

    'Create the orders table
    Private Shared Sub CreateOrdersTable()
        tblOrd = New DataTable("orders")
        ordIDs.Clear()
        Dim col As New DataColumn("ordID", GetType(Int32))
        tblOrd.Columns.Add(col)
        tblOrd.PrimaryKey = New DataColumn() {col}
        col = New DataColumn("custID", GetType(Int32))
        tblOrd.Columns.Add(col)
        col = New DataColumn("prodID", GetType(Int32))
        tblOrd.Columns.Add(col)
        col = New DataColumn("quantity", GetType(Int32))
        tblOrd.Columns.Add(col)
        col = New DataColumn("shipped", GetType(Boolean))
        tblOrd.Columns.Add(col)
    End Sub

    'Fill the orders table
    Private Shared Sub FillOrdersTable()
        Dim row As DataRow
        For Each cust As DataRow In tblCust.Rows
            ' The upper bound of Next is exclusive, so each customer gets 1 to 4 orders.
            Dim numOrds As Int32 = rnd.Next(1, 5)
            For i As Int32 = 0 To numOrds - 1
                row = tblOrd.NewRow
                row("ordID") = NewOrderID
                row("custID") = Convert.ToInt32(cust("custID"))
                ' Values 1 to 5 match the product IDs set in FillProductsTable, and quantity runs
                ' 1 to 199.
                row("prodID") = rnd.Next(1, 6)
                row("quantity") = rnd.Next(1, 200)
                Dim shipped As Boolean = False
                ' Next(1001) yields 0 to 1000, so 500 of 1001 outcomes mark the order shipped,
                ' just under half.
                If rnd.Next(1001) < 500 Then
                    shipped = True
                End If
                row("shipped") = shipped
                tblOrd.Rows.Add(row)
            Next
        Next
    End Sub

    'Keep a running tab of generated order IDs
    Private Shared ReadOnly Property NewOrderID() As Int32
        Get
            Dim id As Int32 = -1
            ' -1 is only a sentinel to enter the loop. rnd.Next(9999) yields 0 to 9998, and
            ' redrawing on a hit in ordIDs keeps IDs unique. ordIDs is cleared when the orders
            ' table is rebuilt, so IDs stay unique within one table.
            While id = -1 Or ordIDs.Contains(id)
                id = rnd.Next(9999)
            End While
            ordIDs.Add(id)
            Return id
        End Get
    End Property

    'Creates the products table
    Private Shared Sub CreateProductsTable()
        tblProd = New DataTable("products")
        Dim col As New DataColumn("prodID", GetType(Int32))
        tblProd.Columns.Add(col)
        tblProd.PrimaryKey = New DataColumn() {col}
        col = New DataColumn("name", GetType(String))
        tblProd.Columns.Add(col)
        col = New DataColumn("numInStock", GetType(Int32))
        tblProd.Columns.Add(col)
    End Sub

    'Fill the products table with data
    Private Shared Sub FillProductsTable()
        Dim prods() As String = {"Wonder Gizmo", "Aunt Betsy's Secret Recipe Book", _
                       "Sparkling Cat Leash", "Braintwister", "Doug's Super Hot Sauce"}
        Dim row As DataRow
        For i As Int32 = 0 To prods.Length - 1
            row = tblProd.NewRow
            row("prodID") = i + 1
            row("name") = prods(i)
            ' Stock runs 0 to 9998.
            row("numInStock") = rnd.Next(9999)
            tblProd.Rows.Add(row)
        Next
    End Sub

#Region "Shared Service methods"
    ''' <summary>
    ''' The order matters. FillOrdersTable reads the customer rows, so customers must be filled
    ''' first, and CreateOrdersTable clears ordIDs before NewOrderID draws new IDs.
    ''' </summary>
    Private Shared Sub CreateTables()
        CreateCustomersTable()
        FillCustomersTable()
        CreateOrdersTable()
        FillOrdersTable()
        CreateProductsTable()
        FillProductsTable()
    End Sub

    Public Shared ReadOnly Property OneBand() As DataSet
        Get
            CreateTables()
            Dim ds As New DataSet("CustInfo")
            ds.Tables.Add(tblCust)
            Return ds
        End Get
    End Property

    Public Shared ReadOnly Property TwoBands() As DataSet
        Get
            ' Reading OneBand rebuilds every table, so the tblOrd added here belongs to the same
            ' build. Passing False creates the relation without unique or foreign key constraints.
            Dim ds As DataSet = OneBand
            ds.Tables.Add(tblOrd)
            Dim rel As New DataRelation("custID_custID", _
                                        ds.Tables("customers").Columns("custID"), _
                                        ds.Tables("orders").Columns("custID"), False)
            ds.Relations.Add(rel)
            Return ds
        End Get
    End Property

    Public Shared ReadOnly Property ThreeBands() As DataSet
        Get
            ' Only one rebuild happens per read, inside OneBand. Orders is the parent in this
            ' relation and its prodID repeats, so the relation is created with False, which adds
            ' no uniqueness constraint on that column.
            Dim ds As DataSet = TwoBands
            ds.Tables.Add(tblProd)
            Dim rel As New DataRelation("prodID_prodID", _
                                        ds.Tables("orders").Columns("prodID"), _
                                        ds.Tables("products").Columns("prodID"), False)
            ds.Relations.Add(rel)
            Return ds
        End Get
    End Property

#End Region

End Class
End Namespace
