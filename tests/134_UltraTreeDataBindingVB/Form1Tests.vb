' Tests the data-bound tree form in two ways. Most tests use LoadedForm's small in-memory copy of
' the customer, invoice, detail and product tables, bound by hand. The tests that call Show run
' the real Load and read the data file. Between them they cover each band's column set, the
' highlighted totals, the bind-to and view-style options, band nodes, column auto-fit, sorting and
' layout.
Imports System.Reflection
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_DataBinding_VB
Imports Xunit

' The form's Load reads UltraGrid.mdb's tables from the data file that App.config's
' UltraGridDataFile names (Mono has no OleDb). The other tests put tables of the same shape into
' the form's data set and run the rest of Load: InitializeUI and the tree's binding.
Public Class Form1Tests

    ''' <summary>
    ''' Builds a form without showing it, fills its private data set, runs InitializeUI and binds
    ''' the tree, so Load never runs. Ann (ID 1) has invoices 10 and 11, Bob (ID 2) has invoice 12,
    ''' and invoice 10 has one detail for product 7, Widget.
    ''' </summary>
    Private Shared Function LoadedForm() As Form1
        Dim form As New Form1()
        ' The tables go into the form's own data set instance, read from its private field, so
        ' code in the form that uses that field sees them.
        Dim data = DirectCast(GetType(Form1).GetField("mvarDataSet", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form), DataSet)
        Dim customers = data.Tables.Add("Customers")
        customers.Columns.Add("CustomerID", GetType(Integer))
        customers.Columns.Add("FirstName", GetType(String))
        customers.Columns.Add("LastName", GetType(String))
        customers.Rows.Add(1, "Ann", "Lee")
        customers.Rows.Add(2, "Bob", "Ray")
        Dim invoices = data.Tables.Add("Invoices")
        invoices.Columns.Add("InvoiceID", GetType(Integer))
        invoices.Columns.Add("CustomerID", GetType(Integer))
        invoices.Columns.Add("InvoiceDate", GetType(DateTime))
        invoices.Columns.Add("Total", GetType(Decimal))
        invoices.Rows.Add(10, 1, New DateTime(2020, 1, 2), 100D)
        invoices.Rows.Add(11, 1, New DateTime(2020, 1, 3), 99.99D)
        ' Bob's invoice has no total, which is the null case that the totals test expects to be
        ' left uncoloured.
        invoices.Rows.Add(12, 2, New DateTime(2020, 1, 4), DBNull.Value)
        Dim details = data.Tables.Add("InvoiceDetails")
        details.Columns.Add("DetailID", GetType(Integer))
        details.Columns.Add("InvoiceID", GetType(Integer))
        details.Columns.Add("ProductID", GetType(Integer))
        details.Columns.Add("Total", GetType(Decimal))
        details.Rows.Add(100, 10, 7, 100D)
        Dim products = data.Tables.Add("Products")
        products.Columns.Add("ProductID", GetType(Integer))
        products.Columns.Add("Name", GetType(String))
        products.Columns.Add("UnitCost", GetType(Decimal))
        products.Rows.Add(7, "Widget", 50D)
        ' The relation names are the child band keys that the tests look up, "Invoices" and
        ' "Invoice Details"; passing False adds no unique or foreign-key constraints to the
        ' tables.
        data.Relations.Add("Invoices", customers.Columns("CustomerID"), invoices.Columns("CustomerID"), False)
        data.Relations.Add("Invoice Details", invoices.Columns("InvoiceID"), details.Columns("InvoiceID"), False)
        ' InitializeUI is private and takes no arguments, so it is invoked through reflection with
        ' Nothing.
        GetType(Form1).GetMethod("InitializeUI", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, Nothing)
        ' Nothing as the data member binds the whole set, so the two customers become the root
        ' nodes and each relation adds a nested band beneath them.
        form.ultraTree1.SetDataBinding(data, Nothing)
        Return form
    End Function

    <Fact>
    Public Sub BindingTheDataSet_ShowsCustomersWithTheirInvoicesAndDetails()
        Using form = LoadedForm()
            Dim customers = form.ultraTree1.Nodes
            Assert.Equal(2, customers.Count)
            Assert.False(customers.ColumnSetResolved.Columns("CustomerID").Visible)
            Assert.Equal(Color.Cyan, customers.ColumnSetResolved.Columns("FirstName").CellAppearance.BackColor)
            Dim invoices = customers(0).Nodes
            Assert.Equal(2, invoices.Count)
            Assert.Equal("Invoices", invoices(0).BandName)
            ' "c" is the standard currency format string.
            Assert.Equal("c", invoices.ColumnSetResolved.Columns("Total").Format)
            Dim details = invoices(0).Nodes
            Assert.Equal("Invoice Details", details.ColumnSetResolved.Key)
            ' ProductID cells are expected to take their text from the form's products drop-down,
            ' under the caption "Product".
            Assert.Same(form.uddProducts, details.ColumnSetResolved.Columns("ProductID").ValueList)
            Assert.Equal("Product", details.ColumnSetResolved.Columns("ProductID").Text)
        End Using
    End Sub

    <Fact>
    Public Sub InvoiceTotalsOfAHundredOrMore_AreHighlighted()
        Using form = LoadedForm()
            Dim invoices = form.ultraTree1.Nodes(0).Nodes
            ' The rule is a total of a hundred or more: invoice 10's 100 turns green, and invoice
            ' 11's 99.99 does not.
            Assert.Equal(Color.Green, invoices(0).Cells("Total").Appearance.BackColor)
            Assert.NotEqual(Color.Green, invoices(1).Cells("Total").Appearance.BackColor)
            ' A missing total is left alone.
            Assert.NotEqual(Color.Green, form.ultraTree1.Nodes(1).Nodes(0).Cells("Total").Appearance.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub BindToOptions_BindTheTreeToOneTable()
        Using form = LoadedForm()
            ' Index 2 binds Invoices alone, so its three rows become root nodes. Index 4 binds
            ' Products, with ProductID hidden. Index 0 goes back to the whole set and its two
            ' customers.
            form.optBindTo.CheckedIndex = 2
            Assert.Equal(3, form.ultraTree1.Nodes.Count)
            Assert.Equal("Invoices", form.ultraTree1.Nodes.ColumnSetResolved.Key)
            form.optBindTo.CheckedIndex = 4
            Assert.Equal("Widget", form.ultraTree1.Nodes(0).Cells("Name").Value)
            Assert.False(form.ultraTree1.Nodes.ColumnSetResolved.Columns("ProductID").Visible)
            form.optBindTo.CheckedIndex = 0
            Assert.Equal(2, form.ultraTree1.Nodes.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ViewStyleOptions_AndBandNodesCheckBox_SetTheTree()
        Using form = LoadedForm()
            form.optViewStyle.Value = ViewStyle.Standard
            Assert.Equal(ViewStyle.Standard, form.ultraTree1.ViewStyle)
            form.chkAlwaysShowBandNodes.Checked = True
            ' Unchecking returns the setting to Default, not to any fixed value.
            Assert.Equal(ShowBandNodes.Always, form.ultraTree1.ColumnSettings.ShowBandNodes)
            form.chkAlwaysShowBandNodes.Checked = False
            Assert.Equal(ShowBandNodes.Default, form.ultraTree1.ColumnSettings.ShowBandNodes)
        End Using
    End Sub

    <Fact>
    Public Sub AutoFitColumns_InOutlookExpressView_FitsTheColumnsWithoutAsking()
        Using form = LoadedForm()
            ' Bound to one table, the OutlookExpress view asks nothing.
            form.optBindTo.CheckedIndex = 1
            form.optViewStyle.Value = ViewStyle.OutlookExpress
            form.chkAutoFitColumns.Checked = True
            Assert.Equal(AutoFitColumns.ResizeAllColumns, form.ultraTree1.ColumnSettings.AutoFitColumns)
            form.chkAutoFitColumns.Checked = False
            Assert.Equal(AutoFitColumns.Default, form.ultraTree1.ColumnSettings.AutoFitColumns)
        End Using
    End Sub

    <Fact>
    Public Sub Load_ShowsTheCustomersOfTheDataFile_WithTheirInvoices()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' This test reads the real data file through Load, so these counts and values depend
            ' on that file's contents, not on LoadedForm.
            Assert.Equal(3, form.ultraTree1.Nodes.Count)
            Assert.Equal("Baker", form.ultraTree1.Nodes(0).Cells("LastName").Value)
            ' A customer node shows its first visible column (FirstName; CustomerID is hidden), not its ID.
            Assert.Equal(form.ultraTree1.Nodes(0).Cells("FirstName").Value, form.ultraTree1.Nodes(0).Text)
            Assert.Equal(2, form.ultraTree1.Nodes(0).Nodes.Count)
            Assert.Equal(149.97D, form.ultraTree1.Nodes(0).Nodes(0).Cells("Total").Value)
        Finally
            form.Close()
        End Try
    End Sub

    ' The colour near the top right of the cell's own part, the tree drawn into a picture.
    Private Shared Function CellColor(tree As UltraTree, cell As UltraTreeNodeCell) As Color
        ' Finds the UI element drawn for the cell, paints the whole tree into a bitmap of the
        ' tree's size, and samples the pixel 3 in from the element's right edge and 2 down from
        ' its top, inside its border.
        Dim element = tree.UIElement.GetDescendant(GetType(Infragistics.Win.UIElement), cell)
        Using picture As New Bitmap(tree.Width, tree.Height)
            tree.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
            ' The element rectangle is in the tree's coordinates, and these match the bitmap
            ' because the tree is drawn at the bitmap's origin.
            Return picture.GetPixel(element.Rect.Right - 3, element.Rect.Y + 2)
        End Using
    End Function

    <Fact>
    Public Sub FreeFormView_PaintsTheCyanNames_AndTheGreenTotalsOfAHundredOrMore()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            form.optViewStyle.Value = ViewStyle.FreeForm
            Dim customer = form.ultraTree1.Nodes(0)
            ' Expanding the first customer makes its invoice cells drawn, so they have UI elements
            ' to sample.
            customer.Expanded = True
            Assert.Equal(Color.Cyan.ToArgb(), CellColor(form.ultraTree1, customer.Cells("FirstName")).ToArgb())
            Assert.Equal(149.97D, customer.Nodes(0).Cells("Total").Value)
            ' 149.97 is a hundred or more, so the first invoice must be green; the second invoice
            ' is expected in chartreuse instead.
            Assert.Equal(Color.Green.ToArgb(), CellColor(form.ultraTree1, customer.Nodes(0).Cells("Total")).ToArgb())
            Assert.Equal(Color.Chartreuse.ToArgb(), CellColor(form.ultraTree1, customer.Nodes(1).Cells("Total")).ToArgb())
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AlwaysShowBandNodes_PutsEachCustomersInvoicesUnderAnInvoicesNode()
        Using form = LoadedForm()
            form.chkAlwaysShowBandNodes.Checked = True
            Dim band = form.ultraTree1.Nodes(0).Nodes(0)
            ' With band nodes always shown, a customer's first child is a band node that shows the
            ' relation name, and both invoices move below it; unchecking puts the invoices
            ' directly under the customer again.
            Assert.True(band.IsBandNode)
            Assert.Equal("Invoices", band.Text)
            Assert.Equal(2, band.Nodes.Count)
            form.chkAlwaysShowBandNodes.Checked = False
            Assert.False(form.ultraTree1.Nodes(0).Nodes(0).IsBandNode)
        End Using
    End Sub

    <Fact>
    Public Sub BindingInvoiceDetails_AfterLoad_SortsTheRootNodesAscending()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            ' Index 3 binds InvoiceDetails, and its root nodes must already be in ascending
            ' current-culture order of their text.
            form.optBindTo.CheckedIndex = 3
            Dim texts = form.ultraTree1.Nodes.Select(Function(n) n.Text).ToArray()
            Assert.True(texts.Length > 1)
            Assert.Equal(texts.OrderBy(Function(t) t, StringComparer.CurrentCulture).ToArray(), texts)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SortingAfterBinding_OrdersTheCustomersAlreadyShown()
        ' As Load does: the data set is bound first, then the root nodes are asked to sort ascending; here
        ' the rows hold Zoe before Bob.
        Using form = LoadedForm()
            ' Rebinding to the same set rebuilds the nodes from the renamed row before the sort is
            ' requested.
            DirectCast(form.ultraTree1.DataSource, DataSet).Tables("Customers").Rows(0)("FirstName") = "Zoe"
            form.ultraTree1.SetDataBinding(form.ultraTree1.DataSource, Nothing)
            form.ultraTree1.Nodes.Override.Sort = SortType.Ascending
            Assert.Equal({"Bob", "Zoe"}, form.ultraTree1.Nodes.Select(Function(n) n.Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub InvoiceDetails_ShowAndSortByTheirProductNames()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim data = DirectCast(form.ultraTree1.DataSource, DataSet)
            data.Tables("Products").Rows.Add(9, "Anvil", 5D)
            ' Anvil has the highest product ID, 9, yet must come first, so the detail nodes are
            ' ordered by product name, not by any ID.
            data.Tables("InvoiceDetails").Rows.Add(9, 1, 9, 5D)
            form.optBindTo.CheckedIndex = 3
            Dim texts = form.ultraTree1.Nodes.Select(Function(n) n.Text).ToArray()
            Assert.Equal({"Anvil", "Desk Lamp", "Desk Lamp", "Notebook", "Notebook", "Pen Set", "Pen Set"}, texts)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BindingInvoices_SortsThemByDateNotByTheDatesText()
        Dim form As New Form1()
        Try
            form.Show()
            Application.DoEvents()
            Dim invoices = DirectCast(form.ultraTree1.DataSource, DataSet).Tables("Invoices")
            ' As month/day/year text, "12/31/2023" would sort before "5/9/2022", so only a sort on
            ' the dates themselves keeps the 2022 invoice first.
            invoices.Rows.Add(5, 1, New DateTime(2022, 5, 9), 10D)
            invoices.Rows.Add(6, 2, New DateTime(2023, 12, 31), 20D)
            form.optBindTo.CheckedIndex = 2
            Dim dates = form.ultraTree1.Nodes.Select(Function(n) CDate(n.Cells("InvoiceDate").Value)).ToArray()
            Assert.Equal(6, dates.Length)
            Assert.Equal(dates.OrderBy(Function(d) d).ToArray(), dates)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CheckBoxes_StandClearOfTheGroupBoxes()
        Using form As New Form1()
            For Each check In {form.chkAutoFitColumns, form.chkAlwaysShowBandNodes}
                ' The form is never shown, so these bounds are the ones set when the form was
                ' constructed.
                Assert.False(check.Bounds.IntersectsWith(form.ultraGroupBox1.Bounds), check.Name)
                Assert.False(check.Bounds.IntersectsWith(form.ultraGroupBox2.Bounds), check.Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AutoFitColumns_StretchesTheOutlookExpressCellsToTheTreesWidth()
        Using form = LoadedForm()
            form.optBindTo.CheckedIndex = 1
            form.optViewStyle.Value = ViewStyle.OutlookExpress
            form.ultraTree1.Size = New Size(600, 300)
            ' Before auto-fit, the first node text element ends inside 300 pixels of the
            ' 600-pixel-wide tree; afterwards its right edge must be within 40 pixels of the
            ' client width.
            Dim before = form.ultraTree1.UIElement.GetDescendant(GetType(NodeTextUIElement)).Rect.Right
            form.chkAutoFitColumns.Checked = True
            Dim width = form.ultraTree1.ClientSize.Width
            Dim after = form.ultraTree1.UIElement.GetDescendant(GetType(NodeTextUIElement)).Rect.Right
            Assert.True(before < 300)
            Assert.InRange(after, width - 40, width)
        End Using
    End Sub

End Class
