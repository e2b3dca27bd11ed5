Imports System.Windows.Forms
Imports System.Data.DataSet
Imports System.Data.DataTable
Imports System.Data.DataRelation
Imports System.Data.DataRelationCollection
Imports System.Data.DataColumn
Imports System.Data.DataColumnCollection
Imports System.Data.DataRow

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling

Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Loads a style library into the form.
        Dim SLib As New GetStyleLibrary
        StyleManager.Load(SLib.GetIsl)


        Dim clsCODataSet As New clsCustOrderDataSet
        Dim DSCustOrder As DataSet
        DSCustOrder = clsCODataSet.MakeCustOrderDataSet()

        UltraGrid1.DataSource = DSCustOrder


        'Obtains the DataTable object by using the TABLES collection
        'The following statements bind the textboxes to the columns
        txtCustomerID.DataBindings.Add("Text", DSCustOrder.Tables("Customers"), "CustomerID")
        txtCustomerName.DataBindings.Add("Text", DSCustOrder.Tables("Customers"), "CustomerName")
        txtLastOrderDate.DataBindings.Add("Text", DSCustOrder.Tables("Customers"), "LastOrderDate")

        ' All these bindings use the same table objects as the BindingContext lookups in
        ' AfterSelectChange; binding to a different object would leave the boxes unmoved.
        txtOrderID.DataBindings.Add("Text", DSCustOrder.Tables("Orders"), "OrderID")
        txtEmployeeID.DataBindings.Add("Text", DSCustOrder.Tables("Orders"), "EmployeeID")
        txtOrderDate.DataBindings.Add("Text", DSCustOrder.Tables("Orders"), "OrderDate")

    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' This code sets the SelectType for the row to Single and sets the CellClickAction to the row.
        e.Layout.Override.SelectTypeRow = SelectType.Single
        ' Whole-row, single selection keeps Selected.Rows(0) the one row clicked, which
        ' AfterSelectChange reads.
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect

    End Sub

    Private Sub UltraGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles UltraGrid1.AfterSelectChange
        ' This code displays the selected row's Band index and Row index in the text boxes.
        With UltraGrid1
            If .Selected.Rows.Count > 0 Then
                txtBand.Text = .Selected.Rows(0).Band.Index.ToString
                txtRowIndex.Text = .Selected.Rows(0).Index.ToString
            End If
        End With

        ' With no row selected, the bindings and box visibility stay as they were.
        If UltraGrid1.Selected.Rows.Count = 0 Then
            Exit Sub
        End If

        ' This code sets the currency manager's position to the selected row's index.
        Dim DSCustOn As DataSet = UltraGrid1.DataSource
        Dim c As Integer = UltraGrid1.Selected.Rows(0).Band.Index

        Select Case c
            Case 0 ' Sets the binding context's position to the Customers table.
                ' Assumes the band 0 row index equals the row's position in the Customers table.
                Me.BindingContext(DSCustOn.Tables("Customers")).Position = UltraGrid1.Selected.Rows(0).Index
                'The following statements set the visibility of textboxes 
                lblBand1.Visible = False
                txtOrderID.Visible = False
                txtEmployeeID.Visible = False
                txtOrderDate.Visible = False
            Case 1 ' Sets the binding context's position to the Orders table.
                ' Moves the Customers binding to the parent first, so the customer boxes show the
                ' owner of the selected order.
                Me.BindingContext(DSCustOn.Tables("Customers")).Position = UltraGrid1.Selected.Rows(0).ParentRow.Index
                Dim CRow As Integer = UltraGrid1.Selected.Rows(0).Index
                Dim PRow As Integer = UltraGrid1.Selected.Rows(0).ParentRow.Index
                ' The grid row's Index in band 1 is its position among its parent's child rows, so
                ' GetChildRows maps it back to the DataRow; this relies on both listing orders in
                ' the same sequence.
                Dim Drow As DataRow = DSCustOn.Tables("Customers").Rows(PRow).GetChildRows("CustOrder")(CRow)

                ' This code finds the index of the matching row in the orders table and stores it in "ARow".
                Dim ARow As Integer
                ' The Orders binding moves over the whole table, not the child list, so the
                ' DataRow's index in the table is found by comparing references.
                For ARow = 0 To DSCustOn.Tables("Orders").Rows.Count - 1
                    If Drow Is DSCustOn.Tables("Orders").Rows(ARow) Then Exit For
                Next

                Me.BindingContext(DSCustOn.Tables("Orders")).Position = ARow
                'The following statements set the visibility of textboxes 
                lblBand1.Visible = True
                txtOrderID.Visible = True
                txtEmployeeID.Visible = True
                txtOrderDate.Visible = True
            ' Rows of any deeper band change nothing.
            Case Else
        End Select
    End Sub
End Class
