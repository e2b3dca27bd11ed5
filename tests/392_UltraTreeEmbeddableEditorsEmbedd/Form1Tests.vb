' Tests the tree sample whose nodes edit order fields with embeddable editors. The constructor
' puts the XML data sets into the form's private fields before Show, so Load builds the tree from
' them. It then hands the products set to every OrderDetailsRenderer, which can only be found by
' walking the nodes once the tree exists. LatestOrder and FieldNode find nodes under the first
' customer's last order, matching the ColumnName in each node's ExtendedNodeInfo tag. Edits are
' ended with EndEdit(False) and judged by the node text.
Imports System.IO
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_EmbeddableEditors.EmbeddableEditors
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The form reads its data files from its exe folder's parent (Samples/bin, where the build copies
''' them); under the test runner that is the runner's folder, so the tests hand the form the same files.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    ''' <summary>
    ''' CodeBase gives the assembly's original location as a URI, and LocalPath turns it into a file
    ''' path; the data folder is three levels up from there, then Samples/bin.
    ''' </summary>
    Private Shared ReadOnly DataFolder As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(Form1Tests).Assembly.CodeBase).LocalPath), "..", "..", "..", "Samples", "bin")

    ''' <summary>
    ''' Loads one XML file into a new DataSet; ReadXml throws if the file is missing.
    ''' </summary>
    Private Shared Function ReadData(file As String) As DataSet
        Dim data As New DataSet()
        data.ReadXml(Path.Combine(DataFolder, file))
        Return data
    End Function

    ''' <summary>
    ''' Sets a non-public instance field; a wrong name leaves GetField returning Nothing, and
    ''' SetValue then throws.
    ''' </summary>
    Private Shared Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(target, value)
    End Sub

    Public Sub New()
        ' These must be in place before Show, because Show runs Load, which reads them.
        SetField(form, "customersDS", ReadData("Customers.Xml"))
        SetField(form, "ordersDS", ReadData("Orders.Xml"))
        SetField(form, "orderDetailsDS", ReadData("OrderDetails.Xml"))
        form.Show()
        Dim products = ReadData("Products.Xml")
        For Each renderer In AllNodes(form.UltraTree1.Nodes).Select(Function(n) n.Override.Editor).OfType(Of OrderDetailsRenderer)()
            SetField(renderer, "productsDS", products)
        Next
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Depth-first, each parent before its children, through every level.
    ''' </summary>
    Private Shared Iterator Function AllNodes(nodes As TreeNodesCollection) As IEnumerable(Of UltraTreeNode)
        For Each node As UltraTreeNode In nodes
            Yield node
            For Each child In AllNodes(node.Nodes)
                Yield child
            Next
        Next
    End Function

    ''' <summary>The latest order of the first customer (the one Load expands).</summary>
    Private ReadOnly Property LatestOrder As UltraTreeNode
        Get
            Dim orders = form.UltraTree1.Nodes(0).Nodes
            ' The last child of the first customer; the Load test checks it is the order with the
            ' latest OrderDate.
            Return orders(orders.Count - 1)
        End Get
    End Property

    Private Function FieldNode(columnName As String) As UltraTreeNode
        ' Single fails if no field node carries that column name, or if more than one does.
        Return LatestOrder.Nodes.Cast(Of UltraTreeNode)().Single(Function(n) TypeOf n.Tag Is ExtendedNodeInfo AndAlso DirectCast(n.Tag, ExtendedNodeInfo).ColumnName = columnName)
    End Function

    <Fact>
    Public Sub Load_ListsTheCustomers_AndOpensTheFirstCustomersLatestOrder()
        Assert.Equal(ReadData("Customers.Xml").Tables("Customers").Rows.Count, form.UltraTree1.Nodes.Count)
        Assert.Equal("Alpha Outfitters", form.UltraTree1.Nodes(0).Text)
        Assert.True(form.UltraTree1.Nodes(0).Expanded)
        ' The expected order is worked out independently from the XML: ALPHA's orders sorted by
        ' date ascending, taking the last.
        Dim orders = ReadData("Orders.Xml").Tables("Orders").Select("CustomerID = 'ALPHA'", "OrderDate ASC")
        Dim latest = orders(orders.Length - 1)
        Assert.Equal(UltraTree_EmbeddableEditors.EmbeddableEditors.My.Resources.OrderNumber + CStr(latest("OrderID")), LatestOrder.Text)
        Assert.True(LatestOrder.Expanded)
        Assert.Equal(CStr(latest("ShipVia")), FieldNode("ShipVia").Text)
        Assert.IsType(Of DateTimeEditor)(FieldNode("OrderDate").Override.Editor)
        Assert.IsType(Of EditorWithCombo)(FieldNode("ShipVia").Override.Editor)
        Assert.IsType(Of EditorWithMask)(FieldNode("Freight").Override.Editor)
    End Sub

    <Fact>
    Public Sub OrderDetailsNode_IsSizedByTheRenderer_OneRowPerDetailLinePlusHeader()
        ' The order's last child holds the details, and its first child is the node the renderer
        ' draws.
        Dim detailsNode = LatestOrder.Nodes(LatestOrder.Nodes.Count - 1).Nodes(0)
        Dim info As Object = Nothing
        Dim renderer = DirectCast(detailsNode.Override.Editor, OrderDetailsRenderer)
        ' GetExtendedInfo yields the detail rows. At 20 pixels a row plus a 20-pixel header, three
        ' lines need at least 80 pixels.
        Assert.True(renderer.DefaultOwner.GetExtendedInfo(detailsNode, info))
        Dim lines = DirectCast(info, DataRow()).Length
        Assert.True(lines > 0)
        Assert.True(detailsNode.Bounds.Height >= lines * 20 + 20)
    End Sub

    <Fact>
    Public Sub OrderDateNode_IsEditedInADatePicker_LaidOutByTheMask()
        Dim dateNode = FieldNode("OrderDate")
        dateNode.BeginEdit()
        Dim picker = form.UltraTree1.Controls.OfType(Of DateTimePicker)().Single()
        ' The picker shows the resource prefix followed by the node's date as MM/dd/yyyy.
        Assert.Equal(UltraTree_EmbeddableEditors.EmbeddableEditors.My.Resources.OrderDate + DateTime.Parse(dateNode.Text).ToString("MM/dd/yyyy"), picker.Text)
        picker.Value = New DateTime(1997, 6, 1)
        dateNode.EndEdit(False)
        Assert.Equal(New DateTime(1997, 6, 1).ToString("MM/dd/yyyy"), dateNode.Text)
    End Sub

    <Fact>
    Public Sub FreightNode_IsEditedThroughItsMask_WhichRefusesLetters()
        Dim freightNode = FieldNode("Freight")
        freightNode.BeginEdit()
        Dim box = form.UltraTree1.Controls.OfType(Of Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit)().Single()
        box.SelectAll()
        Dim keyPress = GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' The mask refuses the letters, so only 12.5 reaches the field, shown with the Freight
        ' prefix and dollar sign.
        For Each c As Char In "abc12.5"
            keyPress.Invoke(box, New Object() {New KeyPressEventArgs(c)})
        Next
        freightNode.EndEdit(False)
        Assert.Equal("Freight: $12.5", freightNode.Text)
    End Sub

    <Fact>
    Public Sub ShipViaNode_IsEditedThroughTheShippersList()
        Dim shipVia = FieldNode("ShipVia")
        shipVia.BeginEdit()
        Dim list = form.UltraTree1.Controls.OfType(Of ComboBox)().Single()
        ' The shipper names are listed in order, so selecting index 1 stores ID 2 and the node
        ' shows "2".
        Assert.Equal(New Object() {"Speedy Express", "United Package", "Federal Shipping"}, list.Items.Cast(Of Object)().ToArray())
        list.SelectedIndex = 1
        shipVia.EndEdit(False)
        Assert.Equal("2", shipVia.Text)
    End Sub

    <Fact>
    Public Sub Renderer_LooksUpProductNames()
        Dim detailsNode = LatestOrder.Nodes(LatestOrder.Nodes.Count - 1).Nodes(0)
        Dim renderer = DirectCast(detailsNode.Override.Editor, OrderDetailsRenderer)
        Assert.Equal("Kobe Beef", renderer.GetProductNameFromID(9))
        ' An unknown ID gives an empty string rather than throwing.
        Assert.Equal(String.Empty, renderer.GetProductNameFromID(999))
    End Sub

End Class
