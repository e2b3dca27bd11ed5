Imports Infragistics.Win.SupportDialogs.FilterUIProvider
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports System.Data.OleDb
Imports System.Globalization

Namespace SamplesExplorer
Partial Public Class frmExcelStyleFiltering
    Inherits System.Windows.Forms.Form
    Implements ISamplesBase

    ''Note: These values come from the Nwind.mdb Products table.
    'Declare these constants at the class level so that they
    'can be used in designer-generated code.
    Friend Const FieldName_ProductID As String = "ProductID"
    Friend Const FieldName_SupplierID As String = "SupplierID"
    Friend Const FieldName_QuantityPerUnit As String = "QuantityPerUnit"
    Friend Const FieldName_ProductName As String = "ProductName"
    Friend Const FieldName_CategoryID As String = "CategoryID"
    Friend Const FieldName_UnitPrice As String = "UnitPrice"
    Friend Const FieldName_UnitsInStock As String = "UnitsInStock"
    Friend Const FieldName_UnitsOnOrder As String = "UnitsOnOrder"
    Friend Const FieldName_ReorderLevel As String = "ReorderLevel"
    Friend Const FieldName_Discontinued As String = "Discontinued"

    Private _nWindData As NWindData = Nothing

    'The FilterUIProvider is used to customize the filter UI
    Private filterUIProvider As UltraGridFilterUIProvider = Nothing

    'used by the filterUIProvider_ButtonToolClick event handler to add filter conditions directly
    Private currentColumnFilter As ColumnFilter

    Public Sub New()
        InitializeComponent()
        InitializeUI()
    End Sub ' New

    Private Sub InitializeUI()
        ' Attached before DataSource is assigned below, because binding raises InitializeLayout
        ' and the column setup must run then.
        AddHandler ultraGrid.InitializeLayout, New Infragistics.Win.UltraWinGrid.InitializeLayoutEventHandler(AddressOf ultraGrid_InitializeLayout)

        ' Must exist before binding, since the InitializeLayout handler reads its
        ' ProductCategories.
        _nWindData = New NWindData()

        ' The first read of Products queries the database; assigning it binds the grid and raises
        ' InitializeLayout.
        ultraGrid.DataSource = _nWindData.Products

        ' Resizing runs after binding, when the columns exist and hold the loaded rows.
        ultraGrid.DisplayLayout.Bands(0).Columns(FieldName_ProductName).PerformAutoResize()
        ultraGrid.DisplayLayout.Bands(0).Columns(FieldName_CategoryID).PerformAutoResize()

        'The filterUIProvider is used to customize the filter UI

        filterUIProvider = New UltraGridFilterUIProvider(Me.components)

        'Set the FilterUIProvider for each associated object to be a provider instance
        ultraGrid.DisplayLayout.Override.FilterUIProvider = filterUIProvider

        'Enable filters. The grid's existing AllowColumnFiltering property setting will enable both row filtering and column filtering.
        ultraGrid.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True

        'Handle the AfterMenuPopulate and ButtonToolClick events in order to set up menus and handle commands
        AddHandler filterUIProvider.AfterMenuPopulate, AddressOf filterUIProvider_AfterMenuPopulate
        AddHandler filterUIProvider.ButtonToolClick, AddressOf filterUIProvider_ButtonToolClick
    End Sub ' InitializeUI

    ''' <summary>
    ''' Only a close by the user is cancelled and turned into hiding, so the same instance can be
    ''' shown again through ShowMe; other close reasons, such as application exit, go ahead.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

    Private Sub ultraGrid_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
        'Override some of the grid's defaults in order to show some data in the grid more pleasantly...

        Dim bandColumns As ColumnsCollection = e.Layout.Bands(0).Columns

        'Adjust some of the columns.
        Dim c As UltraGridColumn
        Dim enumerator As ColumnEnumerator = bandColumns.GetEnumerator()

        ' Visits every column in band 0, including ones not named in the cases below.
        Do While enumerator.MoveNext()
            c = enumerator.Current

            Select Case c.Key
                Case FieldName_ProductID, FieldName_UnitsOnOrder, FieldName_SupplierID, FieldName_QuantityPerUnit, FieldName_ReorderLevel
                    'Hide a few columns we don't care to see...
                    c.Hidden = True
                Case FieldName_ProductName
                    'Give the ProductName column a little nicer appearance
                    c.SortIndicator = SortIndicator.Ascending
                Case FieldName_CategoryID
                    'The CategoryID column holds foreign keys which hold no meaning to most
                    'users of this application. So, let's replace it with the recognizable category names...
                    c.ValueList = _nWindData.ProductCategories
                    ' Cells show the ValueList's CategoryName text while their values stay numeric
                    ' CategoryIDs; the caption is renamed to match.
                    c.Header.Caption = My.Resources.frmExcelStyleFiltering_Category
                ' The format is the culture's currency symbol, a space, then the number with two
                ' decimals. With "$", a price of 75 shows as "$ 75.00" and 0.5 as "$ .50", since
                ' ### prints no leading zero.
                Case FieldName_UnitPrice
                    'Help the user identify the currency in use.
                    c.Format = String.Format("{0} {1}", CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "###.00")
                    c.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                Case FieldName_UnitsInStock
                    'Right-align these values since they are numeric.
                    c.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                Case Else
            End Select

            ' Every column, hidden or shown, ends up read-only, so the grid is only for viewing
            ' and filtering.
            c.CellActivation = Activation.NoEdit
        Loop
    End Sub 'ultraGrid_InitializeLayout

    'Since we are using menu populate event to modify UI we also handle ButtonToolClick event
    Private Sub filterUIProvider_AfterMenuPopulate(sender As Object, e As AfterMenuPopulateEventArgs)
        Dim filterUIProvider As UltraGridFilterUIProvider = CType(sender, UltraGridFilterUIProvider)

        ' The menu can be built without a column filter; then no tools change and
        ' currentColumnFilter keeps its previous value.
        If e.ColumnFilter Is Nothing Then
            Return
        End If

        Dim column As UltraGridColumn = e.ColumnFilter.Column
        Dim key As String = column.Key

        ' Configure filter tools appropriate to the column
        SetupFilterTools(key, e.MenuItems)

        If [String].Equals(key, FieldName_CategoryID) Then
            For Each tool As FilterTool In e.MenuItems
                If [String].Equals(tool.Id, "Number Filters") Then
                    e.MenuItems.Remove(tool)
                    ' Leaves the loop right after Remove, so enumeration does not continue over a
                    ' list it has just changed.
                    Exit For
                End If
            Next
        End If


        ' Stored for filterUIProvider_ButtonToolClick, which adds its conditions to the column
        ' whose menu was last populated.
        currentColumnFilter = e.ColumnFilter
    End Sub ' filterUIProvider_AfterMenuPopulate

    Private Sub filterUIProvider_ButtonToolClick(sender As Object, e As ButtonToolClickEventArgs)
        ' Tool ids are the ones given in SetupFilterTools.
        Dim toolID As String = e.Tool.Id

        ' Filters on every column of band 0 are cleared first, so a click leaves only its own
        ' condition. Ids with no case below, such as ShowAll, end with no filters at all.
        ultraGrid.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        Select Case toolID
            Case "MostExpensive"
                ' Keeps rows with a UnitPrice of 75 or more, 75 included.
                currentColumnFilter.FilterConditions.Add(FilterComparisionOperator.GreaterThanOrEqualTo, UnitPrice_MostExpensive)

                'Keep grid sorted by UnitPrice...
                currentColumnFilter.Column.Band.SortedColumns.Clear()
                currentColumnFilter.Column.Band.SortedColumns.Add(currentColumnFilter.Column.Band.Columns(FieldName_UnitPrice), True)
            Case "LeastExpensive"
                ' Keeps rows with a UnitPrice of 10 or less, 10 included.
                currentColumnFilter.FilterConditions.Add(FilterComparisionOperator.LessThanOrEqualTo, UnitPrice_LeastExpensive)

                'Keep grid sorted by UnitPrice...
                currentColumnFilter.Column.Band.SortedColumns.Clear()
                currentColumnFilter.Column.Band.SortedColumns.Add(currentColumnFilter.Column.Band.Columns(FieldName_UnitPrice), False)
            ' Inventory conditions read UnitsInStock and ReorderLevel from the row itself, not
            ' from the column they are added to.
            Case "Surplus"
                ' Here we will use our custom filter condition class, in this case InventoryFilterCondition
                ' The filter condition that we will add to the column filter will return true if the row 
                ' meets the filter requirements. Its MeetsCriteria method will be used
                ' to determine if the row meets the requirements or not for this filter.

                currentColumnFilter.FilterConditions.Add(New InventoryFilterCondition(_nWindData.Products, InventoryFilterCondition.InventoryLevel.High))
                Exit Select
            Case "Normal"
                currentColumnFilter.FilterConditions.Add(New InventoryFilterCondition(_nWindData.Products, InventoryFilterCondition.InventoryLevel.Normal))
                Exit Select
            Case "Low"
                currentColumnFilter.FilterConditions.Add(New InventoryFilterCondition(_nWindData.Products, InventoryFilterCondition.InventoryLevel.Low))
                Exit Select
            Case "OutOfStock"
                currentColumnFilter.FilterConditions.Add(New InventoryFilterCondition(_nWindData.Products, InventoryFilterCondition.InventoryLevel.OutOfStock))
                Exit Select
            ' The Discontinued tool's id is the column key itself, as set in SetupFilterTools; it
            ' keeps rows whose value is True.
            Case FieldName_Discontinued
                currentColumnFilter.FilterConditions.Add(FilterComparisionOperator.Equals, True)
                Exit Select
            ' Active keeps rows whose Discontinued value is False.
            Case "Active"
                currentColumnFilter.FilterConditions.Add(FilterComparisionOperator.Equals, False)
                Exit Select
            Case Else
        End Select
    End Sub ' filterUIProvider_ButtonToolClick


    ''' <summary>
    ''' Sets up the filter tool appropriate to the column.
    ''' </summary>
    ''' <param name="columnKey">The Key of the column.</param>
    ''' <param name="toolList">The List that the tools are actually populated in.</param>
    Private Sub SetupFilterTools(columnKey As String, toolList As IList(Of FilterTool))
        ' Instantiate the tool we will add from the framework.
        Dim showAllTool As FilterTool = New FilterButtonTool("ShowAll")

        ' Setup the various display and other properties.
        showAllTool.DisplayText = "Show All"

        ' Handle when the column is specified
        Select Case columnKey
            ' These columns keep the provider's default menu unchanged.
            Case FieldName_ProductID, FieldName_SupplierID, FieldName_QuantityPerUnit, FieldName_ProductName
                Exit Select
            Case FieldName_CategoryID
                ' Remove the "Number Filters" FilterTool from the list of items
                Dim numFilterTool As FilterTool = Nothing
                For Each tool As FilterTool In toolList
                    If [String].Equals(tool.Id, "Number Filters") Then
                        numFilterTool = tool
                        Exit For
                    End If
                Next
                ' The removal waits until after the loop so the list is not changed while it is
                ' being enumerated.
                If numFilterTool Is Nothing = False Then
                    toolList.Remove(numFilterTool)
                End If
                Exit Select
            Case FieldName_UnitPrice
                ' This column is of type Number, so the user will be able to filter by value
                ' ranges from units on order. The user will also be able to add filters
                ' condiionts to return the most or least expensive products.
                toolList.Clear()
                ' Clear dropped the default tools, so this menu holds only the tools added here.
                toolList.Add(showAllTool)

                Dim expensive As FilterTool = New FilterButtonTool("MostExpensive")
                expensive.DisplayText = My.Resources.frmExcelStyleFiltering_MostExpensive
                toolList.Add(expensive)

                Dim inexpensive As FilterTool = New FilterButtonTool("LeastExpensive")
                inexpensive.DisplayText = My.Resources.frmExcelStyleFiltering_LeastExpensive
                toolList.Add(inexpensive)

                Exit Select
            Case FieldName_UnitsInStock
                ' Lets setup some tools to filter products with an excessive amount
                ' of inventory, those normally stocked items, and low inventory
                ' rows as determined by the InventoryLevel enumeration
                toolList.Clear()
                toolList.Add(showAllTool)

                Dim surplus As FilterTool = New FilterButtonTool("Surplus")
                surplus.DisplayText = My.Resources.frmExcelStyleFiltering_Surplus
                toolList.Add(surplus)

                Dim [normal] As FilterTool = New FilterButtonTool("Normal")
                [normal].DisplayText = My.Resources.frmExcelStyleFiltering_Normal
                toolList.Add([normal])

                Dim low As FilterTool = New FilterButtonTool("Low")
                low.DisplayText = My.Resources.frmExcelStyleFiltering_Low
                toolList.Add(low)

                Dim outOfStock As FilterTool = New FilterButtonTool("OutOfStock")
                outOfStock.DisplayText = My.Resources.frmExcelStyleFiltering_NotInStock
                toolList.Add(outOfStock)
                Exit Select
            Case FieldName_Discontinued
                ' This column is of type Boolean, so the user will either be viewing
                ' discontinued items, active items, or all items. The "Show All" tool
                ' default behavior is to clear previous filter conditions, so it will
                ' only need to be added to the list.
                toolList.Clear()
                toolList.Add(showAllTool)

                Dim active As FilterTool = New FilterButtonTool("Active")
                active.DisplayText = My.Resources.frmExcelStyleFiltering_Active
                toolList.Add(active)

                ' Uses FieldName_Discontinued as its id, the same value ButtonToolClick tests in
                ' its Case.
                Dim discontinued As FilterTool = New FilterButtonTool(FieldName_Discontinued)
                discontinued.DisplayText = My.Resources.frmExcelStyleFiltering_Discontinued
                toolList.Add(discontinued)
                Exit Select
            Case Else
                Exit Select
        End Select
    End Sub ' SetupFilterTools

    #Region "ISamplesBase Implementation"
    Public ReadOnly Property Description() As String
        Get
            Return My.Resources.frmExcelStyleFiltering_Description
        End Get
    End Property

    Public Sub HideMe() Implements ISamplesBase.HideMe
        Me.Hide()
    End Sub

    Public ReadOnly Property PreviewPicture() As Image
        Get
            ' Each read loads a new Image from disk; the file stays locked until that Image is
            ' disposed.
            Return Image.FromFile(clsSamplesPath.GraphicsPath + "\Previews\ExcelStyleFiltering.png")
        End Get
    End Property

    Public ReadOnly Property SampleName() As String
        Get
            Return Me.Text
        End Get
    End Property

    Public ReadOnly Property SampleType() As Constants_SampleType
        Get
            Return Constants_SampleType.SampleType_Feature
        End Get
    End Property

    Public Sub ShowMe(owner As Form) Implements ISamplesBase.ShowMe
        If _nWindData Is Nothing Then
            InitializeUI()
        End If

        If owner IsNot Nothing Then
            Me.Owner = owner
        End If
        Me.Show()

        ' Pressing Esc clicks btnTitle.
        Me.CancelButton = btnTitle
        Me.CenterToScreen()
        Me.MaximizeBox = True
    End Sub


    #End Region

    ''' <summary>
    ''' Inclusive limits for the MostExpensive and LeastExpensive tools: a price of exactly 75 or
    ''' exactly 10 is kept.
    ''' </summary>
    Private Const UnitPrice_MostExpensive As Decimal = 75D
    Private Const UnitPrice_LeastExpensive As Decimal = 10D


    ''' <summary>
    ''' Loads Products and Categories from NWind.mdb on first request and caches each after it is
    ''' first loaded.
    ''' </summary>
    Public Class NWindData

        'Declare a few constants
        Private Const ConnectionStringTemplate As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source={0}{1};"
        Private Const ProductsTableName As String = "Products"
        Private Const ProductCategoriesTableName As String = "Categories"
        Private Const OrderDetailsTableName As String = "Order Details"

        Private _connection As OleDbConnection = Nothing
        Private _dataSet As DataSet = Nothing
        Private _categories As ValueList = Nothing

        Public Sub New()
            _dataSet = New DataSet()
            ' NWind.mdb can't be opened under Mono: the NWindProductsDataFile setting names a DataSet
            ' file of its Products and Categories tables (beside the exe), read here instead.
            Dim dataFile As String = System.Configuration.ConfigurationManager.AppSettings("NWindProductsDataFile")
            If Not String.IsNullOrEmpty(dataFile) Then
                _dataSet.ReadXml(DataHelper.DataFilePath(dataFile))
            End If
        End Sub 'New

        Private ReadOnly Property Connection() As OleDbConnection
            Get
                ' One connection is created lazily and reused; each load opens and closes it.
                If _connection Is Nothing Then
                    Dim dataPath As String = Common.DataPath
                    Dim dbFileName As String = "NWind.mdb"

                    ' DataPath is joined to the file name with nothing in between, so it must end
                    ' in a path separator. For "Data\" the source becomes "Data\NWind.mdb".
                    Dim connString As String = String.Format(ConnectionStringTemplate, dataPath, dbFileName)

                    _connection = New OleDbConnection(connString)
                End If

                Return _connection
            End Get
        End Property

        Public ReadOnly Property Products() As DataTable
            Get
                ' Later reads return the cached table without querying again.
                If _dataSet.Tables.Contains(ProductsTableName) Then
                    Return _dataSet.Tables(ProductsTableName)
                End If

                'Open the connection to the database, get the data, and populate 
                'the Products table in the data set.
                Dim conn As OleDbConnection = Connection
                ' If Open throws, no table has been added yet, so the next read tries again.
                conn.Open()

                'Let the DataSet generate the DataTable's schema. First, create
                'the table...
                Dim productsTable As DataTable = _dataSet.Tables.Add(ProductsTableName)

                'Now fill the DataSet with the data.
                Dim sqlString As String = String.Format("SELECT * FROM {0}", ProductsTableName)
                Dim adapter As OleDbDataAdapter = New OleDbDataAdapter(sqlString, conn)
                adapter.Fill(productsTable)

                'We don't need the connection anymore, so close it.
                conn.Close()

                Return _dataSet.Tables(ProductsTableName)
            End Get
        End Property

        ''' <summary>
        ''' Built once. Each item's value is a CategoryID, its text the CategoryName and its Tag the
        ''' Description.
        ''' </summary>
        Public ReadOnly Property ProductCategories() As ValueList
            Get
                If _categories Is Nothing Then
                    'Open the connection to the data source, get the data, 
                    'and populate Categories table in the data set.
                    Dim categoriesTable As DataTable
                    If _dataSet.Tables.Contains(ProductCategoriesTableName) Then
                        ' Read from the data file in New.
                        categoriesTable = _dataSet.Tables(ProductCategoriesTableName)
                    Else
                    Dim conn As OleDbConnection = Connection
                    conn.Open()

                    'Let the DataSet generate the DataTable's schema. First, create
                    'the table...
                    Dim catsTable As DataTable = _dataSet.Tables.Add(ProductCategoriesTableName)

                    'Now fill the DataSet with the data.
                    Dim sqlString As String = String.Format("SELECT * FROM {0}", ProductCategoriesTableName)
                    Dim adapter As OleDbDataAdapter = New OleDbDataAdapter(sqlString, conn)
                    categoriesTable = New DataTable(ProductCategoriesTableName)
                    adapter.Fill(categoriesTable)

                    'We don't need the connection anymore, so close it.
                    conn.Close()

                    'Now that we have the data, use it to populate the ValueList
                    End If
                    _categories = New ValueList()
                    Dim row As DataRow
                    For Each row In categoriesTable.Rows
                        ' The data value must equal the Products.CategoryID values for the grid to
                        ' find a match.
                        Dim item As ValueListItem = New ValueListItem(row(FieldName_CategoryID), row("CategoryName").ToString())
                        item.Tag = row("Description")
                        _categories.ValueListItems.Add(item)
                    Next row
                End If

                Return _categories
            End Get
        End Property
    End Class ' NWindData


End Class ' frmExcelStyleFiltering
End Namespace
