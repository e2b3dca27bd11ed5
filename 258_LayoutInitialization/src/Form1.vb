Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Both buttons share this one connection. Its connection string is set in Form1_Load.
    ''' With DatabaseConnection.DataFile (Mono has no OleDb) none is made: the add-ons read the data file.
    ''' </summary>
    Private c_dataConnection As OleDb.OleDbConnection = If(String.IsNullOrEmpty(DatabaseConnection.DataFile), New OleDb.OleDbConnection, Nothing)

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Get and Apply Isl
        Dim styleLibrary As New GetStyleLibrary()
        Infragistics.Win.AppStyling.StyleManager.Load(styleLibrary.GetIsl())

        'Get Database Connection (String)
        If c_dataConnection IsNot Nothing Then c_dataConnection.ConnectionString = (New DatabaseConnection()).ConnectionString

        ' The form's auto-scaling (AutoScaleBaseSize, before Load) sizes the form, whose Resize fits the grid to it, and then
        ' scales the grid too: the grid fits the scaled form again.
        Form1_Resize(Me, EventArgs.Empty)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Instantiate the add-on to retrieve the dataset
        Dim retrieveData As New clsCustomerData

        ' Any failure leaves the grid empty, with no message.
        Try
            'Attempt to retrieve the dataset via the add-on
            UltraGrid1.DataSource = retrieveData.RetrieveDataSet(c_dataConnection)
        Catch
            'No dataset returned... display nothing
            UltraGrid1.DataSource = Nothing
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Instantiate the add-on to retrieve the dataset
        Dim retrieveData As New clsOrderData

        Try
            'Attempt to retrieve the dataset via the add-on
            UltraGrid1.DataSource = retrieveData.RetrieveDataSet(c_dataConnection)
        Catch
            'No dataset returned... display nothing
            UltraGrid1.DataSource = Nothing
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' DataSource is cast to DataSet, and its DataSetName picks the layout. The data classes
        ' must name their datasets "Customers" or "Orders".
        Dim dset As DataSet = CType(UltraGrid1.DataSource, DataSet)
        Select Case dset.DataSetName
            Case "Customers"
                'Initialize custom properties when the layout is initialized
                UltraGrid1.ResetDisplayLayout()
                UltraGrid1.Text = "Customers"

                e.Layout.AutoFitColumns = True
                ' Two header lines let the two-line "Postal Code" caption show in full.
                e.Layout.Bands(0).ColHeaderLines = 2

                e.Layout.Bands(0).Override.RowAlternateAppearance.BackColor = System.Drawing.Color.LightCyan
                ' Column keys must match the column names returned by the customer query.
                e.Layout.Bands(0).Columns("ContactName").Hidden = True
                e.Layout.Bands(0).Columns("ContactTitle").Hidden = True
                e.Layout.Bands(0).Columns("Phone").Hidden = True
                e.Layout.Bands(0).Columns("Fax").Hidden = True
                e.Layout.Bands(0).Columns("CustomerID").Width = 60
                e.Layout.Bands(0).Columns("CustomerID").Header.Caption = "ID"
                e.Layout.Bands(0).Columns("CompanyName").Width = 120
                e.Layout.Bands(0).Columns("CompanyName").Header.Caption = "Company Name"
                e.Layout.Bands(0).Columns("Address").Width = 100
                e.Layout.Bands(0).Columns("City").Width = 80
                e.Layout.Bands(0).Columns("Region").Width = 60
                e.Layout.Bands(0).Columns("PostalCode").Width = 60
                e.Layout.Bands(0).Columns("PostalCode").Header.Caption = "Postal" & vbCrLf & "Code"
                e.Layout.Bands(0).Columns("Country").Width = 100
            Case "Orders"
                'Initialize custom properties when the layout is initialized
                UltraGrid1.ResetDisplayLayout()
                UltraGrid1.Text = "Customer Orders"

                e.Layout.AutoFitColumns = True
                e.Layout.Bands(0).Override.RowAlternateAppearance.BackColor = System.Drawing.Color.LightCyan
                e.Layout.Bands(0).Columns("CustomerID").Width = 60
                e.Layout.Bands(0).Columns("CustomerID").Header.Caption = "ID"
                e.Layout.Bands(0).Columns("CompanyName").Width = 120
                e.Layout.Bands(0).Columns("CompanyName").Header.Caption = "Company Name"
                e.Layout.Bands(0).Columns("City").Width = 80
                e.Layout.Bands(0).Columns("Country").Width = 100

                'Level 2 settings.
                'Set Shared Appearance for level 2
                e.Layout.Bands(1).Override.RowAlternateAppearance.BackColor = System.Drawing.Color.LightYellow
                ' Bands(1) is the child band of orders under each customer. It exists only when
                ' the dataset relates the two tables. CustomerID here repeats the parent row's
                ' key, so it is hidden.
                e.Layout.Bands(1).Columns("CustomerID").Hidden = True

                'Set Column Appearances and Caption for Level 2
                Dim e_enum As ColumnEnumerator = e.Layout.Bands(1).Columns.GetEnumerator()
                While e_enum.MoveNext()
                    With e_enum.Current.Header.Appearance
                        ' A transparent themed element lets the yellow BackColor show through the
                        ' themed header drawing.
                        .ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
                        .BackColor = System.Drawing.Color.LightYellow
                        .FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    End With
                End While
                e.Layout.Bands(1).Columns("OrderID").Header.Caption = "ID"
                e.Layout.Bands(1).Columns("OrderDate").Header.Caption = "Ordered"
                e.Layout.Bands(1).Columns("RequiredDate").Header.Caption = "Required"
                e.Layout.Bands(1).Columns("ShippedDate").Header.Caption = "Shipped"
            Case Else
                ' Any other name skips ResetDisplayLayout, so earlier settings stay in place.
                MessageBox.Show("Unknown DataSetName " & dset.DataSetName & " Encountered")
        End Select
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        With UltraGrid1
            .Left = 0
            ' Only the left edge and width follow the form. Top and height keep their designer
            ' values.
            .Width = DisplayRectangle.Width
        End With
    End Sub
End Class
