Imports System.Globalization

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.AppStyling

Public Class Form1
    Private mvarDataSet As New DataSet()
    Private mvarDataHelper As New DataHelper("UltraGrid.mdb")

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

	Private Sub InitializeDataSet()	'create the dataset that the tree binds to

		' Tables must be added before the relations that look them up by name.
		mvarDataSet.Tables.Add(mvarDataHelper.GetTable("Customers"))
		mvarDataSet.Tables.Add(mvarDataHelper.GetTable("Invoices"))
		mvarDataSet.Tables.Add(mvarDataHelper.GetTable("InvoiceDetails"))
        mvarDataSet.Tables.Add(mvarDataHelper.GetTable("Products"))
        mvarDataSet.Relations.Add("Invoices", mvarDataSet.Tables("Customers").Columns("CustomerID"), mvarDataSet.Tables("Invoices").Columns("CustomerID"), False)
        ' The relation name "Invoice Details" differs from the table name, so ColumnSetGenerated
        ' must match both keys. The "Invoices" relation shares its table's name, so one case
        ' covers it. Passing False creates no constraints, so an invoice whose CustomerID has no
        ' customer does not throw.
        mvarDataSet.Relations.Add("Invoice Details", mvarDataSet.Tables("Invoices").Columns("InvoiceID"), mvarDataSet.Tables("InvoiceDetails").Columns("InvoiceID"), False)

	End Sub

	Private Sub InitializeUI()	'utility method to initialize all controls

		'populate the list of view styles for selecting the tree's display style
		Dim style As ViewStyle
		For Each style In [Enum].GetValues(GetType(ViewStyle))
			' The enum value itself is the item's DataValue, so optViewStyle_ValueChanged can cast
			' it straight back to ViewStyle.
			optViewStyle.Items.Add(style, style.ToString())
		Next

		' The ValueChanged handler reads CheckedItem.DataValue, so an item must be checked before
		' it runs.
		optViewStyle.CheckedIndex = 0

		uddProducts.SetDataBinding(mvarDataSet, "Products")
		uddProducts.ValueMember = "ProductID"	'store ProductID for persistence
		uddProducts.DisplayMember = "Name"		'visually display the name to users

		'create a highlighting style
		Dim appearance As Appearance = ultraTree1.Appearances.Add("BigMoney")
		' The key "BigMoney" must match the lookup in ultraTree1_InitializeDataNode.
		appearance.BackColor = Color.Green
		appearance.ForeColor = Color.White

		ultraTree1.Override.ShowExpansionIndicator = ShowExpansionIndicator.Always	'For Win2k and above, ShowExpansionIndicator.CheckOnExpand is a better style

	End Sub

	Private Sub ultraTree1_ColumnSetGenerated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.ColumnSetGeneratedEventArgs) Handles ultraTree1.ColumnSetGenerated

		Select Case e.ColumnSet.Key
			Case "Customers"
				e.ColumnSet.Columns("CustomerID").Visible = False
				e.ColumnSet.Columns("FirstName").CellAppearance.BackColor = Color.Cyan
				e.ColumnSet.Columns("LastName").CellAppearance.BackColor = Color.Cyan
			Case "Invoices"
				e.ColumnSet.Columns("InvoiceID").Visible = False
				e.ColumnSet.Columns("CustomerID").Visible = False
				e.ColumnSet.Columns("Total").CellAppearance.BackColor = Color.Chartreuse
				e.ColumnSet.Columns("Total").Format = "c"		'use formatting instead of hard-wired values for world awareness!
                ' The pattern is read once per generated column set, so a later culture change is
                ' not picked up.
                e.ColumnSet.Columns("InvoiceDate").Format = CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern

            Case "InvoiceDetails", "Invoice Details"    'tables can be named this way via a DataRelation, and we want to affect both the same
                e.ColumnSet.Columns("DetailID").Visible = False
                e.ColumnSet.Columns("InvoiceID").Visible = False
                e.ColumnSet.Columns("Total").CellAppearance.BackColor = Color.Pink
                e.ColumnSet.Columns("Total").Format = "c"
                e.ColumnSet.Columns("ProductID").ValueList = uddProducts
                e.ColumnSet.Columns("ProductID").Text = My.Resources.ProductName		'show a readable caption for the column

            Case "Products"
                e.ColumnSet.Columns("ProductID").Visible = False    'used for persistence only
                e.ColumnSet.Columns("Name").CellAppearance.BackColor = Color.Yellow
                e.ColumnSet.Columns("UnitCost").Format = "c"

        End Select
	End Sub

	Private Sub ultraTree1_BeforeDataNodesCollectionPopulated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.BeforeDataNodesCollectionPopulatedEventArgs) Handles ultraTree1.BeforeDataNodesCollectionPopulated
	End Sub

	Private Sub ultraTree1_AfterDataNodesCollectionPopulated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.AfterDataNodesCollectionPopulatedEventArgs) Handles ultraTree1.AfterDataNodesCollectionPopulated
		'now go and autosize all columns because they may have changed.
		Dim nodeColumn As UltraTreeNodeColumn
		' ColumnSetResolved is the column set actually in effect for these nodes, whether it was
		' set explicitly or generated.
		For Each nodeColumn In e.Nodes.ColumnSetResolved.Columns
			nodeColumn.PerformAutoResize()
		Next
	End Sub

	Private Sub ultraTree1_InitializeDataNode(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.InitializeDataNodeEventArgs) Handles ultraTree1.InitializeDataNode

		' Band nodes carry no cells, so IsBandNode is tested first, and DBNull is tested before
		' the Decimal cast, which would otherwise throw. A total of 100.00 is highlighted and
		' 99.99 is not.
		If Not e.Node.IsBandNode AndAlso e.Node.BandName = "Invoices" AndAlso e.Node.Cells("Total").Value IsNot DBNull.Value Then
			If CType(e.Node.Cells("Total").Value, Decimal) >= 100 Then
				e.Node.Cells("Total").Appearance = ultraTree1.Appearances("BigMoney")	'apply custom appearance
			Else
				' Any BigMoney appearance set earlier is cleared, so a total below 100 shows no
				' highlight.
				e.Node.Cells("Total").ResetAppearance()	'clear custom appearance
			End If

		End If

	End Sub

	Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'AppStyling enables an application to share a common look and feel 
        'across all controls, borders, appearance properties
        Dim styleLib As GetStyleLibrary = New GetStyleLibrary()
        StyleManager.Load(styleLib.GetIsl())
        ' The data set must be filled before InitializeUI binds uddProducts to Products. Both must
        ' happen before the tree binding, because ColumnSetGenerated attaches uddProducts to the
        ' ProductID column.
        InitializeDataSet()
		InitializeUI()

		ultraTree1.SetDataBinding(mvarDataSet, Nothing)
		ultraTree1.Nodes.Override.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending

	End Sub

	Private Sub optBindTo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBindTo.ValueChanged

		Dim optSet As Infragistics.Win.UltraWinEditors.UltraOptionSet = CType(sender, Infragistics.Win.UltraWinEditors.UltraOptionSet)

		' The DataValue strings come from the designer items and double as table names for the
		' data member. Any other value leaves the binding unchanged.
		Select Case optSet.CheckedItem.DataValue.ToString
			Case "DataSet"
				ultraTree1.SetDataBinding(mvarDataSet, Nothing)
			Case "Customers", "Invoices", "InvoiceDetails", "Products"
                ultraTree1.SetDataBinding(mvarDataSet, optSet.CheckedItem.DataValue.ToString)
		End Select

	End Sub

	Private Sub chkAlwaysShowBandNodes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlwaysShowBandNodes.CheckedChanged

		If CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked Then
			ultraTree1.ColumnSettings.ShowBandNodes = ShowBandNodes.Always
		Else
			ultraTree1.ColumnSettings.ShowBandNodes = ShowBandNodes.Default
		End If

	End Sub

	Private Sub chkAutoFitColumns_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutoFitColumns.CheckedChanged

		If CType(sender, Infragistics.Win.UltraWinEditors.UltraCheckEditor).Checked Then
			ultraTree1.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns
		Else
			ultraTree1.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.Default
		End If

		'The autofit columns feature does not work like it works for the grid when it is not used in ViewStyle.OutlookExpress,
		'so recommend the usage of ViewStyle.OutlookExpress.
		If ultraTree1.ColumnSettings.AutoFitColumns = Infragistics.Win.UltraWinTree.AutoFitColumns.ResizeAllColumns And
			ultraTree1.ViewStyle <> Infragistics.Win.UltraWinTree.ViewStyle.OutlookExpress AndAlso
			MessageBox.Show(Me, My.Resources.AutoFitColumnsMessage, My.Resources.AutoFitColumnsTitle, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

			' This raises optViewStyle_ValueChanged. Because the new style is OutlookExpress, that
			' handler's autofit prompt is skipped.
			optViewStyle.Value = ViewStyle.OutlookExpress

		End If
	End Sub

	Private Sub optViewStyle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optViewStyle.ValueChanged

		Dim optSet As Infragistics.Win.UltraWinEditors.UltraOptionSet = CType(sender, Infragistics.Win.UltraWinEditors.UltraOptionSet)
		ultraTree1.ViewStyle = CType(optSet.CheckedItem.DataValue, ViewStyle)

		'The autofit columns feature does not work like it works for the grid when it is not used in ViewStyle.OutlookExpress,
		'so recommend the usage of ViewStyle.OutlookExpress.
		If chkAutoFitColumns.Checked And
			ultraTree1.ViewStyle <> Infragistics.Win.UltraWinTree.ViewStyle.OutlookExpress AndAlso
			MessageBox.Show(Me, My.Resources.ViewStyleChangedMessage, My.Resources.ViewStyleChangedTitle, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

			' This raises chkAutoFitColumns_CheckedChanged. Since AutoFitColumns becomes Default,
			' that handler shows no second prompt.
			chkAutoFitColumns.Checked = False

		End If

		'Demonstrate the band node feature's effect only on outlook express view with data set view ... otherwise there are no band nodes.
		If ultraTree1.ViewStyle = ViewStyle.OutlookExpress And optBindTo.Value.ToString = "DataSet" AndAlso
			MessageBox.Show(Me, My.Resources.DataSetMessage, My.Resources.DataSetTitle, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
			' Index 1 is the Customers item in the designer's item order. Reordering optBindTo
			' items changes which table this selects.
			optBindTo.CheckedIndex = 1

		End If
	End Sub

End Class
