' Sets up a demo form where four trackbars resize the scroll bars and scroll arrows of a grid and
' a tree together. Load applies a style library, binds the grid to an in-memory product table and
' fills the tree with 50 nodes. It then seeds each trackbar from the system's scroll-bar metrics.
' Each trackbar's ValueChanged handler writes its value to both controls' ScrollBarLook and
' refreshes one label, which shows reset text instead of a number when the value is zero. A button
' opens the runtime styling editor over this form.
Imports Infragistics.Win
Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.AppStyling.Runtime 'required to invoke runtime appStylist

Partial Public Class Form1
    Friend applicationStyleName As String = String.Empty
    ''' <summary>
    ''' Each click of btnAppStylist replaces this with a new editor instance.
    ''' </summary>
    Friend appStylistRuntime As AppStylistRuntime = Nothing

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The style library is loaded first, before any data binding or tree filling in this
        ' handler.
        Dim s As New GetStyleLibrary()
        StyleManager.Load(s.GetIsl())

        ' The grid is bound to the table's DefaultView, a DataView, rather than to the DataTable
        ' itself.
        Me.ultraGrid1.DataSource = Me.CreateProducts().DefaultView

        ' add nodes to tree
        For i As Integer = 0 To 49
            ' Keys are distinct because each pass uses a different i, for example "Key0" through
            ' "Key49".
            Dim nodeKey As String = String.Format("Key{0}", i)
            ' TreeNodeText is a resource format string with {0} filled by the node index.
            Dim nodeText As String = String.Format(My.Resources.TreeNodeText, i)
            ultraTree1.Nodes.Add(nodeKey, nodeText)
        Next

        ' set initial values
        vertScrollbarWidthTrackbar.Value = Me.DefaultVerticalScrollBarWidth
        ' The trackbar starting values come from the system scroll-bar sizes, so the controls
        ' start out matching standard scroll bars.
        horizScrollbarHeightTrackbar.Value = Me.DefaultHorizontalScrollBarHeight
        vertArrowHeightTrackbar.Value = Me.DefaultVerticalArrowHeight
        horizArrowWidthTrackbar.Value = Me.DefaultHorizontalArrowWidth

        ' Calling these directly fills the width and height labels whether or not the assignments
        ' above raised ValueChanged.
        DisplayWidth()
        DisplayHeight()

    End Sub

    ''' <summary>
    ''' The same value goes to the grid, through DisplayLayout, and to the tree, so both controls'
    ''' vertical scroll bars stay the same width.
    ''' </summary>
    Private Sub vertScrollbarWidthTrackbar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vertScrollbarWidthTrackbar.ValueChanged
        ' grid: change vertical scroll bar width
        Me.ultraGrid1.DisplayLayout.ScrollBarLook.VerticalScrollBarWidth = vertScrollbarWidthTrackbar.Value

        ' tree: change vertical scroll bar width
        Me.ultraTree1.ScrollBarLook.VerticalScrollBarWidth = vertScrollbarWidthTrackbar.Value

        ' display new width
        DisplayWidth()
    End Sub

    ''' <summary>
    ''' Mirrors the vertical-width handler, applying the height to both controls' horizontal scroll
    ''' bars.
    ''' </summary>
    Private Sub horizScrollbarHeightTrackbar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles horizScrollbarHeightTrackbar.ValueChanged
        ' grid: change horizontal scroll bar height
        Me.ultraGrid1.DisplayLayout.ScrollBarLook.HorizontalScrollBarHeight = Me.horizScrollbarHeightTrackbar.Value

        ' tree: change horizontal scroll bar height
        Me.ultraTree1.ScrollBarLook.HorizontalScrollBarHeight = Me.horizScrollbarHeightTrackbar.Value

        ' display new height
        DisplayHeight()
    End Sub

    Private Sub btnAppStylist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAppStylist.Click
        ' The form and its Name are passed so the editor opens against this form.
        appStylistRuntime = New AppStylistRuntime()
        appStylistRuntime.ShowRuntimeApplicationStylingEditor(Me, Me.Name)
    End Sub

    ''' <summary>
    ''' The arrow height is applied to both controls, then only the arrow-height label is refreshed.
    ''' </summary>
    Private Sub vertArrowHeightTrackbar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vertArrowHeightTrackbar.ValueChanged
        ' grid: change vertical scroll bar arrow height
        Me.ultraGrid1.DisplayLayout.ScrollBarLook.VerticalScrollBarArrowHeight = vertArrowHeightTrackbar.Value

        ' tree: change vertical scroll bar arrow height
        Me.ultraTree1.ScrollBarLook.VerticalScrollBarArrowHeight = vertArrowHeightTrackbar.Value

        ' display new height
        DisplayArrowHeight()
    End Sub

    ''' <summary>
    ''' The arrow width is applied to both controls, then only the arrow-width label is refreshed.
    ''' </summary>
    Private Sub horizArrowWidthTrackbar_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles horizArrowWidthTrackbar.ValueChanged
        ' grid: change horizontal scroll bar arrow width
        Me.ultraGrid1.DisplayLayout.ScrollBarLook.HorizontalScrollBarArrowWidth = Me.horizArrowWidthTrackbar.Value

        ' tree: change horizontal scroll bar arrow width
        Me.ultraTree1.ScrollBarLook.HorizontalScrollBarArrowWidth = Me.horizArrowWidthTrackbar.Value

        ' display new width
        DisplayArrowWidth()
    End Sub

    Private Sub DisplayWidth()
        ' A value of 17 shows "17"; a value of 0 shows LabelResetText instead of a number. The
        ' other three Display methods follow the same rule for their own trackbars.
        Me.lblWidth.Text = If(Me.vertScrollbarWidthTrackbar.Value = 0, My.Resources.LabelResetText, Me.vertScrollbarWidthTrackbar.Value.ToString())
    End Sub

    Private Sub DisplayArrowWidth()
        Me.lblArrowWidth.Text = If(Me.horizArrowWidthTrackbar.Value = 0, My.Resources.LabelResetText, Me.horizArrowWidthTrackbar.Value.ToString())
    End Sub

    Private Sub DisplayHeight()
        Me.lblHeight.Text = If(Me.horizScrollbarHeightTrackbar.Value = 0, My.Resources.LabelResetText, Me.horizScrollbarHeightTrackbar.Value.ToString())
    End Sub

    Private Sub DisplayArrowHeight()
        Me.lblArrowHeight.Text = If(Me.vertArrowHeightTrackbar.Value = 0, My.Resources.LabelResetText, Me.vertArrowHeightTrackbar.Value.ToString())
    End Sub

    ' Build the DataTable, set the schema, and add some sample rows for
    ' our DataGrid
    Friend Function CreateProducts() As DataTable
        Dim dt As New DataTable("Products")

        ' define the schema
        dt.Columns.Add("ProductID", GetType(Integer))
        ' ProductID is made unique, auto-incrementing by 1 and the primary key, so duplicate IDs
        ' are rejected when rows are added.
        dt.Columns("ProductID").Unique = True
        dt.Columns("ProductID").AutoIncrement = True
        dt.Columns("ProductID").AutoIncrementStep = 1
        dt.PrimaryKey = New DataColumn() {dt.Columns("ProductID")}
        dt.Columns.Add("ProductName", GetType(String))
        dt.Columns.Add("SupplierID", GetType(Integer))
        dt.Columns.Add("CategoryID", GetType(Integer))
        dt.Columns.Add("QuantityPerUnit", GetType(String))
        dt.Columns.Add("UnitPrice", GetType(Decimal))
        dt.Columns.Add("UnitsInStock", GetType(Int16))
        dt.Columns.Add("UnitsOnOrder", GetType(Int16))
        dt.Columns.Add("ReorderLevel", GetType(Int16))
        dt.Columns.Add("Discontinued", GetType(Boolean))

        ' add some observations
        dt.Rows.Add(New Object() {1, "Chai", 1, 1, "10 boxes x 20 bags", 18.0, 39, 0, 10, 0})
        ' Values are listed in column order; the DataTable converts them to the column types, such
        ' as 18.0 to Decimal and 0 or 1 to the Boolean Discontinued.
        dt.Rows.Add(New Object() {2, "Chang", 1, 1, "24 - 12 oz bottles", 19.0, 17, 40, 25, 0})
        dt.Rows.Add(New Object() {3, "Aniseed Syrup", 1, 2, "12 - 550 ml bottles", 10.0, 13, 70, 25, 0})
        dt.Rows.Add(New Object() {4, "Chef Anton's Cajun Seasoning", 2, 2, "48 - 6 oz jars", 22.0, 53, 0, 0, 0})
        dt.Rows.Add(New Object() {5, "Chef Anton's Gumbo Mix", 2, 2, "36 boxes", 21.35, 0, 0, 0, 1})
        dt.Rows.Add(New Object() {6, "Grandmas Boysenberry Spread", 3, 2, "12 - 8 oz jars", 25.0, 120, 0, 25, 0})
        dt.Rows.Add(New Object() {7, "Uncle Bob's Organic Dried Pears", 3, 7, "12 - 1 lb pkgs.", 30.0, 15, 0, 10, 0})
        dt.Rows.Add(New Object() {8, "Northwoods Cranberry Sauce", 3, 2, "12 - 12 oz jars", 40.0, 0, 0, 0, 0})
        dt.Rows.Add(New Object() {9, "Mishi Kobe Niku", 4, 6, "18 - 500 g pkgs.", 97.0, 29, 0, 0, 1})
        dt.Rows.Add(New Object() {10, "Ikura", 4, 8, "12 - 200 ml jars", 31.0, 31, 0, 0, 0})
        dt.Rows.Add(New Object() {11, "Queso Cabrales", 5, 4, "1 kg pkg.", 21.0, 22, 30, 30, 0})
        dt.Rows.Add(New Object() {12, "Queso Manchego La Pastora", 5, 4, "10 - 500 g pkgs.", 38.0, 86, 0, 0, 0})
        dt.Rows.Add(New Object() {13, "Konbu", 6, 8, "2 kg box", 6.0, 24, 0, 5, 0})
        dt.Rows.Add(New Object() {14, "Tofu", 6, 7, "40 - 100 g pkgs.", 23.25, 35, 0, 0, 0})
        dt.Rows.Add(New Object() {15, "Green Shouyu", 6, 2, "24 - 250 ml bottles", 15.5, 39, 0, 5, 0})
        dt.Rows.Add(New Object() {16, "Pavlova", 7, 3, "32 - 500 g boxes", 17.45, 29, 0, 10, 0})
        dt.Rows.Add(New Object() {17, "Alice Mutton", 7, 6, "20 - 1 kg tins", 39.0, 39, 0, 0, 1})
        dt.Rows.Add(New Object() {18, "Carnarvon Tigers", 7, 8, "16 kg pkg", 62.5, 42, 0, 0, 0})
        dt.Rows.Add(New Object() {19, "Teatime Chocolate Biscuits", 8, 3, "10 boxes x 12 pieces", 9.2, 25, 0, 5, 0})
        dt.Rows.Add(New Object() {20, "Sir Rodney's Marmalade", 8, 3, "30 gift boxes", 81.0, 40, 0, 0, 0})

        ' This marks the sample rows as Unchanged, so they are not counted as pending additions.
        dt.AcceptChanges()

        Return dt
    End Function

    ''' <summary>
    ''' Each read queries SystemInformation again, so the value follows the current system setting
    ''' rather than a cached one.
    ''' </summary>
    Friend ReadOnly Property DefaultVerticalScrollBarWidth() As Integer
        Get
            Return System.Windows.Forms.SystemInformation.VerticalScrollBarWidth
        End Get
    End Property

    ''' <summary>
    ''' This is the system height of the arrow buttons on a vertical scroll bar.
    ''' </summary>
    Friend ReadOnly Property DefaultVerticalArrowHeight() As Integer
        Get
            Return System.Windows.Forms.SystemInformation.VerticalScrollBarArrowHeight
        End Get
    End Property

    ''' <summary>
    ''' This is the system height of a horizontal scroll bar.
    ''' </summary>
    Friend ReadOnly Property DefaultHorizontalScrollBarHeight() As Integer
        Get
            Return System.Windows.Forms.SystemInformation.HorizontalScrollBarHeight
        End Get
    End Property

    ''' <summary>
    ''' This is the system width of the arrow buttons on a horizontal scroll bar.
    ''' </summary>
    Friend ReadOnly Property DefaultHorizontalArrowWidth() As Integer
        Get
            Return System.Windows.Forms.SystemInformation.HorizontalScrollBarArrowWidth
        End Get
    End Property
End Class
