Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread for clipboard,
    ''' drag-and-drop and common dialogs.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    'Member variables for the datasets
    'Customers
    Private customersDS As Data.DataSet = Nothing

    'Orders
    Private ordersDS As Data.DataSet = Nothing

    'OrderDetails
    Private orderDetailsDS As Data.DataSet = Nothing

    'Constructor
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim styleLib As GetStyleLibrary = New GetStyleLibrary()
        Infragistics.Win.AppStyling.StyleManager.Load(styleLib.GetIsl())

        ' Set the default tree style to use editors.
        UltraTree1.Override.UseEditor = DefaultableBoolean.True

        ' Never show the editor buttons.
        UltraTree1.Override.ShowEditorButtons = ShowEditorButtons.Never

        ' Use an editor with text for all of the tree nodes at the root level.
        UltraTree1.NodeLevelOverrides(0).Editor = New EditorWithText()


        ' Enable labeledit for level 2 (the order detail nodes) so that
        ' the values of the order can be changed by the user.
        UltraTree1.NodeLevelOverrides(2).LabelEdit = DefaultableBoolean.True

        ' populate the tree
        PopulateTreeWithCustomers(UltraTree1)

        ' The root node should initially be expanded, and we would also
        ' like the last node of the next level expanded as well.
        UltraTree1.Nodes(0).Expanded = True
        ' This needs at least one customer, and that first customer needs at least one order,
        ' or the index is out of range. Since orders are sorted by date, the order fully
        ' expanded here is that customer's latest.
        UltraTree1.Nodes(0).Nodes(UltraTree1.Nodes(0).Nodes.Count - 1).ExpandAll()
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree from the Customers table. Each row becomes one root node, keyed
    ''' by CustomerID and labelled with CompanyName, and is then filled with its orders.
    ''' </summary>
    Private Sub PopulateTreeWithCustomers(ByVal treeControl As Infragistics.Win.UltraWinTree.UltraTree)

        ' The following function simply populates the Customers node
        treeControl.Nodes.Clear()

        Dim customerRow As System.Data.DataRow
        For Each customerRow In Me.CustomersDataSet.Tables("Customers").Rows
            Dim currentCustomerID As String = customerRow("CustomerID")
            Dim currentCompanyName As String = customerRow("CompanyName")
            ' The CustomerID key is read back through treeNode.Key to filter that customer's
            ' orders.
            Dim customerNode As UltraTreeNode = treeControl.Nodes.Add(currentCustomerID, currentCompanyName)
            ' Now we are going to populate the tree with orders based on
            ' the customerRow that we just added to the tree.
            PopulateCustomerNodeWithOrders(customerNode)
        Next
    End Sub

    ''' <summary>
    ''' Builds the order subtree of one customer node. Each order gets a fixed sequence of
    ''' children: shipping destination (with the address beneath it), order date, required date,
    ''' shipped date, ship via, freight, and order details (with the drawn table beneath). A
    ''' repeat call clears and rebuilds the children, so orders are not duplicated.
    ''' </summary>
    Private Sub PopulateCustomerNodeWithOrders(ByVal treeNode As UltraTreeNode)

        ' If the level is greater than zero, then we should not be
        ' populating the information.
        If treeNode.Level <= 0 Then
            ' Clean up the children of the node
            treeNode.Nodes.Clear()

            ' Get a selection of only the orders with the correct
            ' customerID into a DataRow array
            Dim filterExpression As String = "CustomerID = '" & treeNode.Key & "'"
            ' Oldest order first, so a customer's last child is its most recent order.
            Dim sortExpression As String = "OrderDate ASC"
            Dim orderRowArray As System.Data.DataRow() _
                = Me.OrdersDataSet.Tables("Orders").Select(filterExpression, sortExpression)

            ' For each DataRow, create another node and populate it
            ' with the appropriate information
            Dim orderRow As System.Data.DataRow
            For Each orderRow In orderRowArray
                ' OrderID is turned into text here. The same value becomes the node key and,
                ' unquoted, the numeric filter on the Order Details table below.
                Dim orderNumber As String = orderRow("OrderID")
                Dim orderNode As UltraTreeNode = treeNode.Nodes.Add(orderRow("OrderID"), _
                    String.Concat(My.Resources.OrderNumber, orderNumber))

                ' Assign some additional information to order node.  This will
                ' be used when we handle the AfterLabelEdit event.
                orderNode.Tag = New ExtendedNodeInfo(GetType(System.String), "OrderID")

                ' Add the shipping destination node.  We turn OFF label
                ' editing for this node so that it cannot be edited.
                Dim shippingNode As UltraTreeNode = _
                    orderNode.Nodes.Add(String.Empty, My.Resources.ShippingDestination)
                ' Level 2 has label editing turned on for every node. This node is only a
                ' heading, so it opts out.
                shippingNode.Override.LabelEdit = DefaultableBoolean.False

                ' The result has four lines separated by CR LF: ship name, street address,
                ' "city, region postal code", then country.
                Dim newLine As String = Microsoft.VisualBasic.vbCrLf
                Dim shippingAddress As String = String.Empty
                shippingAddress += (orderRow("ShipName") + newLine)
                shippingAddress += (orderRow("ShipAddress") + newLine)
                shippingAddress += (orderRow("ShipCity") + ", " + _
                                               orderRow("ShipRegion") + " " + _
                                               orderRow("ShipPostalCode") + newLine)

                shippingAddress += orderRow("ShipCountry")

                ' The address node displays the shipping address over
                ' multiple lines.
                Dim addressNode As UltraTreeNode = shippingNode.Nodes.Add(String.Empty, shippingAddress)

                ' We don't use the information in this node for anything
                ' so to be safe we set the column name to string.Empty
                addressNode.Tag = New ExtendedNodeInfo(GetType(String), String.Empty)
                ' Multiline is what lets the CR LF breaks show as separate lines. The caps
                ' keep the label within 300 by 200 pixels.
                addressNode.Override.Multiline = DefaultableBoolean.True
                addressNode.Override.MaxLabelWidth = 300
                addressNode.Override.MaxLabelHeight = 200
                addressNode.Override.LabelEdit = DefaultableBoolean.False
                addressNode.Override.NodeSpacingBefore = 5
                addressNode.Override.NodeSpacingAfter = 5
                addressNode.Override.NodeAppearance.BackColor = SystemColors.ControlLight
                addressNode.Override.NodeAppearance.ForeColor = SystemColors.ControlDark
                addressNode.Override.NodeAppearance.BorderColor = SystemColors.ControlDarkDark
                addressNode.Override.BorderStyleNode = UIElementBorderStyle.RaisedSoft

                ' Add all the rest of the order information
                Dim orderDateNode As UltraTreeNode = orderNode.Nodes.Add(String.Empty, orderRow("OrderDate").ToString())
                ' AfterLabelEdit switches on this column name, so it must match one of the
                ' Case labels there for the date text cleanup to run.
                orderDateNode.Tag = New ExtendedNodeInfo(GetType(System.DateTime), "OrderDate")
                ' Every editor in the tree shares the one owner instance from DefaultOwner.
                orderDateNode.Override.Editor = New Infragistics.Win.DateTimeEditor(Me.DefaultOwner)

                Dim requiredDateNode As UltraTreeNode = orderNode.Nodes.Add(String.Empty, orderRow("RequiredDate").ToString())
                requiredDateNode.Tag = New ExtendedNodeInfo(GetType(System.DateTime), "RequiredDate")
                requiredDateNode.Override.Editor = New Infragistics.Win.DateTimeEditor(Me.DefaultOwner)

                Dim ShippedDateNode As UltraTreeNode = orderNode.Nodes.Add(String.Empty, orderRow("ShippedDate").ToString())
                ShippedDateNode.Tag = New ExtendedNodeInfo(GetType(System.DateTime), "ShippedDate")
                ShippedDateNode.Override.Editor = New Infragistics.Win.DateTimeEditor(Me.DefaultOwner)

                Dim ShipViaNode As UltraTreeNode = orderNode.Nodes.Add(String.Empty, orderRow("ShipVia").ToString())
                ShipViaNode.Tag = New ExtendedNodeInfo(GetType(System.String), "ShipVia")
                ShipViaNode.Override.Editor = New EditorWithCombo( _
                                                  Me.DefaultOwner)

                Dim FreightNode As UltraTreeNode = orderNode.Nodes.Add(String.Empty, orderRow("Freight").ToString())
                FreightNode.Tag = New ExtendedNodeInfo(GetType(System.Decimal), "Freight")
                FreightNode.Override.Editor = New EditorWithMask( _
                                    Me.DefaultOwner)

                ' Heading only; the table itself is drawn by the child node below.
                Dim orderDetailsNode As UltraTreeNode = orderNode.Nodes.Add(String.Empty, My.Resources.OrderDetails)
                orderDetailsNode.Override.LabelEdit = DefaultableBoolean.False

                ' Add another child node for the orderDetailsNode item.
                ' Set the Tag to ExtendedNodeInfo so that the extended info can
                ' be retrieved upon request.  In this case, we are
                ' selecting all the orderDetail rows with the matching orderNumber.
                ' Here we add the tree node, retrieve the rows, and then pass them
                ' to the custom UI renderer, the OrderDetailsRenderer class.

                Dim orderDetail As UltraTreeNode = orderDetailsNode.Nodes.Add(String.Empty, String.Empty)
                Dim extendedInfo As New ExtendedNodeInfo(GetType(System.String), "OrderDetails")
                ' Unlike the CustomerID filter above, OrderID is not quoted here.
                filterExpression = "OrderID = " + orderNumber.ToString()
                ' Largest quantity first; the renderer draws rows in array order.
                sortExpression = "Quantity DESC"
                ' Reassigning orderRowArray does not disturb the enclosing For Each, which
                ' keeps iterating the array it captured when the loop began.
                orderRowArray = OrderDetailsDataSet.Tables("Order Details").Select(filterExpression, sortExpression)
                ' The renderer casts what GetExtendedInfo returns to DataRow(). An empty array
                ' yields a table with headers only.
                extendedInfo.Tag = orderRowArray

                ' Set this order detail node's tag property so the extended info can
                ' be retrieved upon request.

                orderDetail.Tag = extendedInfo
                orderDetail.Override.NodeSpacingBefore = 5
                orderDetail.Override.NodeSpacingAfter = 5

                ' Assign the OrderDetailsRenderer as the editor for the "Order Details" treenode.  Notice that the renderer class inherits
                ' from the editor base.
                orderDetail.Override.Editor = New OrderDetailsRenderer(Me.DefaultOwner)

            Next
        End If
    End Sub


    Private Sub UltraTree1_AfterActivate(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree1.AfterActivate
    End Sub

    ''' <summary>
    ''' Loaded on first access and then cached for the life of the form. The file lives in the
    ''' folder above the executable's folder.
    ''' </summary>
    Private ReadOnly Property CustomersDataSet() As System.Data.DataSet
        Get
            If (customersDS Is Nothing) Then

                ' Create the dataset since it hasn't been done yet
                customersDS = New Data.DataSet()

                ' The data files are found in the parent of the startup directory
                Dim root As DirectoryInfo = Directory.GetParent(Application.StartupPath)

                ' Next, open up the Customers XML information and read in the information to the
                ' Customers dataset.  The xml file provides all of the schema information.
                Dim fileStream As New FileStream(root.FullName + "\Customers.Xml", FileMode.Open, FileAccess.Read)
                ' ReadXml takes the schema from the file, so the table and column names used
                ' above ("Customers", "CustomerID", "CompanyName") must exist in it.
                customersDS.ReadXml(fileStream)
                fileStream.Close()
            End If
            Return customersDS
        End Get
    End Property

    Private ReadOnly Property OrdersDataSet() As System.Data.DataSet
        Get
            If (ordersDS Is Nothing) Then

                ' Create the dataset since it hasn't been done yet
                ordersDS = New Data.DataSet()

                ' The data files are found in the parent of the startup directory
                Dim root As DirectoryInfo = Directory.GetParent(Application.StartupPath)

                ' Next, open up the Orders XML information and read in the information to the
                ' Orders dataset.  The xml file provides all of the schema information.
                Dim fileStream As New FileStream(root.FullName + "\Orders.Xml", FileMode.Open, FileAccess.Read)
                ordersDS.ReadXml(fileStream)
                fileStream.Close()
            End If
            Return ordersDS
        End Get
    End Property

    Private ReadOnly Property OrderDetailsDataSet() As System.Data.DataSet
        Get
            If (orderDetailsDS Is Nothing) Then

                ' Create the dataset since it hasn't been done yet
                orderDetailsDS = New Data.DataSet()

                ' The data files are found in the parent of the startup directory
                Dim root As DirectoryInfo = Directory.GetParent(Application.StartupPath)

                ' Next, open up the OrderDetails XML file and read in the information to the
                ' OrderDetails dataset.  The xml file provides all of the schema information.
                Dim fileStream As New FileStream(root.FullName + "\OrderDetails.Xml", FileMode.Open, FileAccess.Read)
                orderDetailsDS.ReadXml(fileStream)
                fileStream.Close()
            End If
            Return orderDetailsDS
        End Get
    End Property

    Private defaultOwnerVal As CustomEditorOwner = Nothing
    ''' <summary>
    ''' Created on first use and then shared by every editor this form creates.
    ''' </summary>
    Private ReadOnly Property DefaultOwner() As CustomEditorOwner
        Get
            If (defaultOwnerVal Is Nothing) Then
                ' Create an instance of the editor owner used by the editors
                defaultOwnerVal = New CustomEditorOwner()
            End If

            Return defaultOwnerVal
        End Get
    End Property

    ''' <summary>
    ''' Runs after any label edit. Nodes without a Tag (customers, shipping and order-details
    ''' headings) return early. DirectCast requires any non-null Tag to be an ExtendedNodeInfo.
    ''' </summary>
    Private Sub UltraTree1_AfterLabelEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles UltraTree1.AfterLabelEdit
        Dim nodeInfo As ExtendedNodeInfo = DirectCast(e.TreeNode.Tag, ExtendedNodeInfo)
        If (nodeInfo Is Nothing) Then
            ' This node is not a data node, so there's no need to continue.
            Return
        End If
        Dim colName As String = nodeInfo.ColumnName
        Select Case colName
            Case "OrderDate"
                If Not (e.TreeNode.Text Is Nothing) Then
                    ' Removes every occurrence of the matching resource text from the edited
                    ' label.
                    e.TreeNode.Text = e.TreeNode.Text.Replace(My.Resources.OrderDate, String.Empty)
                End If
            Case "RequiredDate"
                If Not (e.TreeNode.Text Is Nothing) Then
                    e.TreeNode.Text = e.TreeNode.Text.Replace(My.Resources.RequiredDate, String.Empty)
                End If
            Case "ShippedDate"
                If Not (e.TreeNode.Text Is Nothing) Then
                    e.TreeNode.Text = e.TreeNode.Text.Replace(My.Resources.ShippedDate, String.Empty)
                End If
            ' Other tagged nodes keep the edited text unchanged.
            Case Else
        End Select
    End Sub

End Class
