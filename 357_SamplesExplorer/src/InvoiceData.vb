Imports System.Data

Namespace SamplesExplorer
''' <summary>
''' The invoices sample data the forms bind to: customers, their invoices and the invoice details
''' in one DataSet of three related tables, made in memory (the same rows on every call).
''' </summary>
Public Class InvoiceData

    Private Shared ReadOnly FirstNames As String() = {"Ann", "Bob", "Carla", "David", "Eva", "Frank", "Grace", "Henry"}
    Private Shared ReadOnly LastNames As String() = {"Adams", "Baker", "Clark", "Davis", "Evans", "Fisher", "Garcia", "Harris"}
    Private Shared ReadOnly Cities As String() = {"Seattle", "Portland", "Denver", "Austin", "Boston", "Chicago", "Miami", "Phoenix"}
    Private Shared ReadOnly States As String() = {"WA", "OR", "CO", "TX", "MA", "IL", "FL", "AZ"}
    Private Shared ReadOnly ProductNames As String() = {"Widget", "Gadget", "Sprocket", "Gizmo", "Doohickey"}
    Private Shared ReadOnly Prices As Decimal() = {2.5D, 12.75D, 0.95D, 24.0D, 7.4D}

    Private ReadOnly m_dataPath As String

    ''' <summary>dataPath: a folder the caller names for the data; the rows are made in memory, so it is only kept.</summary>
    Public Sub New(ByVal dataPath As String)
        m_dataPath = dataPath
    End Sub

    ''' <summary>
    ''' Customers (CustomerID, FirstName, LastName, Address, City, State, Phone), Invoices
    ''' (InvoiceID, CustomerID, InvoiceDate, ShipDate) and InvoiceDetails (DetailID, InvoiceID,
    ''' ProductID, Description, Quantity, UnitPrice, Total), related by CustomerID
    ''' (CustomerInvoices) and InvoiceID (InvoiceDetails).
    ''' </summary>
    ''' <summary>The products the invoice details name (ProductID, Name, SKU, UnitCost).</summary>
    Public ReadOnly Property Products() As DataTable
        Get
            Dim dt As New DataTable("Products")
            dt.Columns.Add("ProductID", GetType(Integer))
            dt.Columns.Add("Name", GetType(String))
            dt.Columns.Add("SKU", GetType(String))
            dt.Columns.Add("UnitCost", GetType(Decimal))
            For p As Integer = 0 To ProductNames.Length - 1
                dt.Rows.Add(p + 1, ProductNames(p), "SKU-" & (1001 + p).ToString(), Prices(p))
            Next
            Return dt
        End Get
    End Property

    Public ReadOnly Property Customers_Invoice_Detail() As DataSet
        Get
            Dim ds As New DataSet("Customers_Invoice_Detail")
            Dim customers As DataTable = ds.Tables.Add("Customers")
            customers.Columns.Add("CustomerID", GetType(Integer))
            customers.Columns.Add("FirstName", GetType(String))
            customers.Columns.Add("LastName", GetType(String))
            customers.Columns.Add("Address", GetType(String))
            customers.Columns.Add("City", GetType(String))
            customers.Columns.Add("State", GetType(String))
            customers.Columns.Add("Phone", GetType(String))
            Dim invoices As DataTable = ds.Tables.Add("Invoices")
            invoices.Columns.Add("InvoiceID", GetType(Integer))
            invoices.Columns.Add("CustomerID", GetType(Integer))
            invoices.Columns.Add("InvoiceDate", GetType(DateTime))
            invoices.Columns.Add("ShipDate", GetType(DateTime))
            Dim details As DataTable = ds.Tables.Add("InvoiceDetails")
            details.Columns.Add("DetailID", GetType(Integer))
            details.Columns.Add("InvoiceID", GetType(Integer))
            details.Columns.Add("ProductID", GetType(Integer))
            details.Columns.Add("Description", GetType(String))
            details.Columns.Add("Quantity", GetType(Integer))
            details.Columns.Add("UnitPrice", GetType(Decimal))
            details.Columns.Add("Total", GetType(Decimal))

            Dim invoiceID As Integer = 0
            Dim detailID As Integer = 0
            For c As Integer = 0 To FirstNames.Length - 1
                customers.Rows.Add(c + 1, FirstNames(c), LastNames(c), (100 + c * 11).ToString() & " Main St.", Cities(c), States(c), "555-01" & (10 + c).ToString())
                For i As Integer = 0 To c Mod 3
                    invoiceID += 1
                    Dim invoiceDate As New DateTime(2024, 1 + (invoiceID Mod 12), 1 + (invoiceID * 3) Mod 28)
                    invoices.Rows.Add(invoiceID, c + 1, invoiceDate, invoiceDate.AddDays(3))
                    For d As Integer = 0 To 1 + invoiceID Mod 2
                        detailID += 1
                        Dim p As Integer = (invoiceID + d) Mod ProductNames.Length
                        Dim quantity As Integer = 1 + (detailID * 5) Mod 9
                        details.Rows.Add(detailID, invoiceID, p + 1, ProductNames(p), quantity, Prices(p), Prices(p) * quantity)
                    Next
                Next
            Next
            ds.Relations.Add("CustomerInvoices", customers.Columns("CustomerID"), invoices.Columns("CustomerID"))
            ds.Relations.Add("InvoiceDetails", invoices.Columns("InvoiceID"), details.Columns("InvoiceID"))
            Return ds
        End Get
    End Property

End Class
End Namespace
