' Builds a form that edits the hot-tracking and appearance overrides of a sample UltraTree
' (DisplayTree) through a second UltraTree (AppearanceTree) and a right-click menu. AppearanceTree
' holds one branch per override scope: the control, node levels 0 to 2, the active node's
' collection and the active node. Each branch holds a three-state hot-tracking checkbox and five
' appearance leaves tagged with AppearanceType. Double-clicking a leaf, or picking a menu item,
' turns the scope into an Override of DisplayTree and opens an Appearance_Properties form whose
' PropertyGrid edits the chosen Appearance object. The collection and single-node scopes act on
' DisplayTree's ActiveNode, which a right-click sets, and activating a node copies its
' hot-tracking values back into those two checkboxes.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Shared

Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entry point; runs the message loop on a new Form1 until that form closes.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The five Appearance objects an Override exposes. Each appearance leaf stores one of these in
    ''' its Tag, and AppearanceTree_DoubleClick casts the Tag back to pick which Appearance to open.
    ''' </summary>
    Private Enum AppearanceType
        NodeAppearance      ' 0
        ActiveNodeAppearance
        ExpandedNodeAppearance
        HotTrackingNodeAppearance
        SelectedNodeAppearance
    End Enum

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load

        ' AppearanceTree is built first because DisplayTree_AfterActivate looks up its "Control"
        ' branch by key and indexes into it.
        Me.PopulateAppearanceTree()
        Me.AppearanceTree.Override.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
        ' Single selection with HideSelection off keeps the chosen entry highlighted after focus
        ' moves to DisplayTree.
        Me.AppearanceTree.HideSelection = False
        Me.PopulateDisplayTree()
        Me.PopulateContextMenu()

    End Sub

    ''' <summary>
    ''' Adds six top-level items whose positions matter: 0 single node, 1 nodes collection, 2 to 4
    ''' node levels 0 to 2, and 5 control. DisplayTree_MouseDown shows and hides items by these
    ''' indexes, and each item's click handler decides which Override is edited.
    ''' </summary>
    Private Sub PopulateContextMenu()
        With Me.DisplayTreeContextMenu
            Dim parentMenuItem As MenuItem
            Dim menuEventHandler As EventHandler = AddressOf Me.SingleNodeMenuItem_Click
            parentMenuItem = .MenuItems.Add(My.Resources.SingleNode)
            Me.AddAppearanceChildMenus(parentMenuItem, menuEventHandler)
            menuEventHandler = AddressOf Me.NodesCollectionMenuItem_Click
            parentMenuItem = .MenuItems.Add(My.Resources.NodesCollection)
            Me.AddAppearanceChildMenus(parentMenuItem, menuEventHandler)
            menuEventHandler = AddressOf Me.NodeLevel0MenuItem_Click
            parentMenuItem = .MenuItems.Add("NodeLevel 0")
            Me.AddAppearanceChildMenus(parentMenuItem, menuEventHandler)
            menuEventHandler = AddressOf Me.NodeLevel1MenuItem_Click
            parentMenuItem = .MenuItems.Add("NodeLevel 1")
            Me.AddAppearanceChildMenus(parentMenuItem, menuEventHandler)
            menuEventHandler = AddressOf Me.NodeLevel2MenuItem_Click
            parentMenuItem = .MenuItems.Add("NodeLevel 2")
            Me.AddAppearanceChildMenus(parentMenuItem, menuEventHandler)
            menuEventHandler = AddressOf Me.ControlMenuItem_Click
            parentMenuItem = .MenuItems.Add(My.Resources.Control)
            Me.AddAppearanceChildMenus(parentMenuItem, menuEventHandler)
        End With
    End Sub

    ''' <summary>
    ''' Every submenu gets the same five captions sharing one handler. EditAppearanceFromMenuClick
    ''' tells them apart only by Text, so these strings must match its Case labels exactly.
    ''' </summary>
    Private Sub AddAppearanceChildMenus(ByVal ParentMenuItem As MenuItem, ByVal MenuEventHandler As EventHandler)
        With ParentMenuItem
            .MenuItems.Add("NodeAppearance", MenuEventHandler)
            .MenuItems.Add("ActiveNodeAppearance", MenuEventHandler)
            .MenuItems.Add("ExpandedNodeAppearance", MenuEventHandler)
            .MenuItems.Add("HotTrackingNodeAppearance", MenuEventHandler)
            .MenuItems.Add("SelectedNodeAppearance", MenuEventHandler)
        End With
    End Sub

    ''' <summary>
    ''' The keys given here ("Control", "NodeLevel 0" to "NodeLevel 2", "Nodes Collection", "Single
    ''' Node") are what the DoubleClick and AfterCheck handlers match after walking up from a
    ''' clicked node. AfterActivate also finds the last two branches by these keys.
    ''' </summary>
    Private Sub PopulateAppearanceTree()
        Dim node As UltraTreeNode = Me.AppearanceTree.Nodes.Add("Control", My.Resources.Control)
        Me.AddOverrideNodes(node)
        ' Expanding the root shows the five scope branches at once; the root's own Overrides
        ' branch is its first child.
        node.Expanded = True
        With node.Nodes
            node = .Add("NodeLevel 0")
            Me.AddOverrideNodes(node)
            node = .Add("NodeLevel 1")
            Me.AddOverrideNodes(node)
            node = .Add("NodeLevel 2")
            Me.AddOverrideNodes(node)
            node = .Add("Nodes Collection", My.Resources.NodesCollection)
            Me.AddOverrideNodes(node)
            node = .Add("Single Node", My.Resources.SingleNode)
            Me.AddOverrideNodes(node)
        End With
    End Sub

    ''' <summary>
    ''' Under the scope node this builds a red Overrides node whose first child is the hot-tracking
    ''' checkbox and whose second child is the Appearances group. AfterCheck reaches the scope from
    ''' the checkbox through Parent.Parent, and AfterActivate reaches the checkbox as
    ''' Nodes(0).Nodes(0) of the scope, so this order must stay.
    ''' </summary>
    Private Sub AddOverrideNodes(ByVal parentNode As UltraTreeNode)
        Dim node As UltraTreeNode = parentNode.Nodes.Add
        node.Text = My.Resources.OverridesText
        node.Override.NodeAppearance.ForeColor = Color.Red
        node = node.Nodes.Add
        node.Text = My.Resources.HotTracking
        node.Override.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.CheckBox
        ' Starts in the state that AfterCheck maps to DefaultableBoolean.Default, meaning the
        ' scope leaves hot tracking unset.
        node.CheckedState = CheckState.Indeterminate
        ' node.Parent is the Overrides node, so the appearances group becomes its second child, a
        ' sibling of the checkbox.
        Me.AddAppearanceNodes(node.Parent)
    End Sub

    ''' <summary>
    ''' Adds a green group with five blue leaves, one per AppearanceType. Blue is the marker
    ''' AppearanceTree_DoubleClick uses to recognise a leaf. From a leaf, the first Parent is this
    ''' group, the second is Overrides and the third is the scope node.
    ''' </summary>
    Private Sub AddAppearanceNodes(ByVal parentNode As UltraTreeNode)
        With parentNode
            With .Nodes.Add
                .Text = My.Resources.Appearances
                .Override.NodeAppearance.ForeColor = Color.Green
                With .Nodes
                    With .Add
                        .Text = "NodeAppearance"
                        .Tag = AppearanceType.NodeAppearance
                        .Override.NodeAppearance.ForeColor = Color.Blue
                        .Override.NodeDoubleClickAction = NodeDoubleClickAction.ToggleExpansion
                    End With
                    With .Add
                        .Text = "ActiveNodeAppearance"
                        .Tag = AppearanceType.ActiveNodeAppearance
                        .Override.NodeAppearance.ForeColor = Color.Blue
                        .Override.NodeDoubleClickAction = NodeDoubleClickAction.ToggleExpansion
                    End With
                    With .Add
                        .Text = "ExpandedNodeAppearance"
                        .Tag = AppearanceType.ExpandedNodeAppearance
                        .Override.NodeAppearance.ForeColor = Color.Blue
                        .Override.NodeDoubleClickAction = NodeDoubleClickAction.ToggleExpansion
                    End With
                    With .Add
                        .Text = "HotTrackingNodeAppearance"
                        .Tag = AppearanceType.HotTrackingNodeAppearance
                        .Override.NodeAppearance.ForeColor = Color.Blue
                        .Override.NodeDoubleClickAction = NodeDoubleClickAction.ToggleExpansion
                    End With
                    With .Add
                        .Text = "SelectedNodeAppearance"
                        .Tag = AppearanceType.SelectedNodeAppearance
                        .Override.NodeAppearance.ForeColor = Color.Blue
                        .Override.NodeDoubleClickAction = NodeDoubleClickAction.ToggleExpansion
                    End With
                End With
            End With
        End With
    End Sub

    ''' <summary>
    ''' Adds 10 roots with 10 children each and 10 grandchildren under each child, 1,110 nodes in
    ''' all on levels 0, 1 and 2, matching the three NodeLevel scopes. For root 3, child 7 and
    ''' grandchild 2, the grandchild's text is the GrandchildNode resource followed by "3,7,2".
    ''' </summary>
    Private Sub PopulateDisplayTree()
        With Me.DisplayTree
            Dim nodeText As String
            For rootIterator As Int32 = 1 To 10
                nodeText = My.Resources.RootNode & rootIterator
                With .Nodes.Add(nodeText)
                    For childIterator As Int32 = 1 To 10
                        nodeText = My.Resources.ChildNode & rootIterator & "," & childIterator
                        With .Nodes.Add(nodeText)
                            For grandchildIterator As Int32 = 1 To 10
                                nodeText = My.Resources.GrandchildNode & rootIterator & "," & childIterator & "," & grandchildIterator
                                .Nodes.Add(nodeText)
                            Next grandchildIterator
                        End With
                    Next childIterator
                End With
            Next rootIterator
        End With
    End Sub

    Private Sub DisplayTree_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles DisplayTree.MouseDown

        ' Only right presses change the menu; other buttons leave it and the active node as they
        ' were.
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            Dim node As UltraTreeNode = Me.DisplayTree.GetNodeFromPoint(e.X, e.Y)
            ' Over empty space there is no node to act on, so items 0 to 4 are hidden and only the
            ' Control item remains.
            If node Is Nothing Then
                With Me.DisplayTreeContextMenu
                    .MenuItems(0).Visible = False
                    .MenuItems(1).Visible = False
                    .MenuItems(2).Visible = False
                    .MenuItems(3).Visible = False
                    .MenuItems(4).Visible = False
                End With ' Me.DisplayTreeContextMenu
            Else
                With Me.DisplayTreeContextMenu
                    .MenuItems(0).Visible = True
                    .MenuItems(1).Visible = True
                    .MenuItems(2).Visible = False
                    .MenuItems(3).Visible = False
                    .MenuItems(4).Visible = False
                    ' The item index is Level + 2, so a level 1 node shows item 3, "NodeLevel 1",
                    ' and hides the other two level items.
                    .MenuItems(node.Level + 2).Visible = True
                End With ' Me.DisplayTreeContextMenu
                ' Making the clicked node active is what the single-node and nodes-collection
                ' handlers read when an item is picked.
                Me.DisplayTree.ActiveNode = node
            End If
        End If
    End Sub

    ''' <summary>
    ''' Edits the active node's own Override; the form title starts with that node's text.
    ''' </summary>
    Private Sub SingleNodeMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.EditAppearanceFromMenuClick(DirectCast(sender, MenuItem), _
            Me.DisplayTree.ActiveNode.Override, Me.DisplayTree.ActiveNode.Text)
    End Sub

    ''' <summary>
    ''' Edits the Override of the collection holding the active node, so the change covers that node
    ''' and its siblings.
    ''' </summary>
    Private Sub NodesCollectionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.EditAppearanceFromMenuClick(DirectCast(sender, MenuItem), _
            Me.DisplayTree.ActiveNode.ParentNodesCollection.Override, Me.DisplayTree.ActiveNode.Text)
    End Sub

    ''' <summary>
    ''' Edits the Override for every node on level 0; the index passed to NodeLevelOverrides equals
    ''' the node Level, as in the two handlers below.
    ''' </summary>
    Private Sub NodeLevel0MenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.EditAppearanceFromMenuClick(DirectCast(sender, MenuItem), _
            Me.DisplayTree.NodeLevelOverrides(0), "NodeLevel 0")
    End Sub

    Private Sub NodeLevel1MenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.EditAppearanceFromMenuClick(DirectCast(sender, MenuItem), _
            Me.DisplayTree.NodeLevelOverrides(1), "NodeLevel 1")
    End Sub

    Private Sub NodeLevel2MenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.EditAppearanceFromMenuClick(DirectCast(sender, MenuItem), _
            Me.DisplayTree.NodeLevelOverrides(2), "NodeLevel 2")
    End Sub

    ''' <summary>
    ''' Edits the control-wide Override, the widest of the six scopes.
    ''' </summary>
    Private Sub ControlMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.EditAppearanceFromMenuClick(DirectCast(sender, MenuItem), _
            Me.DisplayTree.Override, "Control")
    End Sub

    ''' <summary>
    ''' Shared tail of the six menu handlers. It picks one of the five Appearance objects of the
    ''' given Override by the clicked caption. It titles a new non-modal form "&lt;scope&gt; -
    ''' &lt;caption&gt;", for example "NodeLevel 2 - SelectedNodeAppearance", so several editors can
    ''' be open at once.
    ''' </summary>
    Private Sub EditAppearanceFromMenuClick(ByVal MenuItemClicked As MenuItem, _
        ByVal OverrideToEdit As Infragistics.Win.UltraWinTree.Override, ByVal BeginningFormTitle As String)

        Dim propertiesForm As New Appearance_Properties
        Dim formText As String = BeginningFormTitle & " - " & MenuItemClicked.Text

        Select Case MenuItemClicked.Text
            Case "NodeAppearance"
                propertiesForm.PropertyGrid1.SelectedObject = OverrideToEdit.NodeAppearance
            Case "ActiveNodeAppearance"
                propertiesForm.PropertyGrid1.SelectedObject = OverrideToEdit.ActiveNodeAppearance
            Case "ExpandedNodeAppearance"
                propertiesForm.PropertyGrid1.SelectedObject = OverrideToEdit.ExpandedNodeAppearance
            Case "HotTrackingNodeAppearance"
                propertiesForm.PropertyGrid1.SelectedObject = OverrideToEdit.HotTrackingNodeAppearance
            Case "SelectedNodeAppearance"
                propertiesForm.PropertyGrid1.SelectedObject = OverrideToEdit.SelectedNodeAppearance
            ' Reached only when a caption matches no label; after the break the form still opens,
            ' with nothing selected in its grid.
            Case Else
                Debugger.Break()
        End Select

        propertiesForm.Text = formText
        propertiesForm.Show()
    End Sub

    ''' <summary>
    ''' Where the mouse was last pressed in AppearanceTree, in its client coordinates. DoubleClick's
    ''' EventArgs carries no position, so the handler below locates the node from this point.
    ''' </summary>
    Private LastMouseDown As Drawing.Point

    Private Sub AppearanceTree_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AppearanceTree.DoubleClick

        ' A double-click on empty space finds no node and returns without opening anything.
        Dim node As UltraTreeNode = Me.AppearanceTree.GetNodeFromPoint(Me.LastMouseDown)

        If node Is Nothing Then Return

        ' Only the appearance leaves are blue, so every other node is ignored. This also
        ' guarantees the node is deep enough for the three-level Parent walk below.
        If node.Override.NodeAppearance.ForeColor.Equals(Drawing.Color.Blue) Then

            Dim propertiesForm As New Appearance_Properties
            Dim appearanceType As AppearanceType
            Dim overrideToEdit As Infragistics.Win.UltraWinTree.Override
            Dim appearanceToEdit As Infragistics.Win.Appearance

            Dim formText As String

            ' leaf to group to Overrides to scope node; the scope's key chooses which Override of
            ' DisplayTree is edited.
            Select Case node.Parent.Parent.Parent.Key
                Case "Control"
                    overrideToEdit = Me.DisplayTree.Override
                    formText = My.Resources.Control & " - "
                Case "NodeLevel 0"
                    overrideToEdit = Me.DisplayTree.NodeLevelOverrides(0)
                    formText = "NodeLevel 0" & " - "
                Case "NodeLevel 1"
                    overrideToEdit = Me.DisplayTree.NodeLevelOverrides(1)
                    formText = "NodeLevel 1" & " - "
                Case "NodeLevel 2"
                    overrideToEdit = Me.DisplayTree.NodeLevelOverrides(2)
                    formText = "NodeLevel 2" & " - "
                Case "Nodes Collection"
                    ' With no active display node there is no collection or node to edit, so no
                    ' form opens.
                    If Me.DisplayTree.ActiveNode Is Nothing Then Return
                    overrideToEdit = Me.DisplayTree.ActiveNode.ParentNodesCollection.Override
                    formText = Me.DisplayTree.ActiveNode.Text & " - "
                Case "Single Node"
                    If Me.DisplayTree.ActiveNode Is Nothing Then Return
                    overrideToEdit = Me.DisplayTree.ActiveNode.Override
                    formText = Me.DisplayTree.ActiveNode.Text & " - "
            End Select

            ' The Tag was set in AddAppearanceNodes, so it always holds one of the five enum
            ' values.
            appearanceType = CType(node.Tag, AppearanceType)

            Select Case appearanceType
                Case AppearanceType.NodeAppearance
                    appearanceToEdit = overrideToEdit.NodeAppearance
                    formText = formText & "NodeAppearance"
                Case AppearanceType.ActiveNodeAppearance
                    appearanceToEdit = overrideToEdit.ActiveNodeAppearance
                    formText = formText & "ActiveNodeAppearance"
                Case AppearanceType.ExpandedNodeAppearance
                    appearanceToEdit = overrideToEdit.ExpandedNodeAppearance
                    formText = formText & "ExpandedNodeAppearance"
                Case AppearanceType.HotTrackingNodeAppearance
                    appearanceToEdit = overrideToEdit.HotTrackingNodeAppearance
                    formText = formText & "HotTrackingNodeAppearance"
                Case AppearanceType.SelectedNodeAppearance
                    appearanceToEdit = overrideToEdit.SelectedNodeAppearance
                    formText = formText & "SelectedNodeAppearance"
            End Select

            propertiesForm.Text = formText
            propertiesForm.PropertyGrid1.SelectedObject = appearanceToEdit
            propertiesForm.Show()
        End If

    End Sub

    ''' <summary>
    ''' Copies the three-state checkbox onto HotTracking of the matching Override: Checked gives
    ''' True, Indeterminate gives Default and Unchecked gives False.
    ''' </summary>
    Private Sub AppearanceTree_AfterCheck(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) _
        Handles AppearanceTree.AfterCheck

        Dim overrideToModify As Infragistics.Win.UltraWinTree.Override

        ' The checkbox's parent is the Overrides node and its grandparent is the scope node, whose
        ' key selects the target.
        Select Case e.TreeNode.Parent.Parent.Key
            Case "Control"
                overrideToModify = Me.DisplayTree.Override
            Case "NodeLevel 0"
                overrideToModify = Me.DisplayTree.NodeLevelOverrides(0)
            Case "NodeLevel 1"
                overrideToModify = Me.DisplayTree.NodeLevelOverrides(1)
            Case "NodeLevel 2"
                overrideToModify = Me.DisplayTree.NodeLevelOverrides(2)
            Case "Nodes Collection"
                ' These two read ActiveNode, and nothing changes while no display node is active.
                If Me.DisplayTree.ActiveNode Is Nothing Then Return
                overrideToModify = Me.DisplayTree.ActiveNode.ParentNodesCollection.Override
            Case "Single Node"
                If Me.DisplayTree.ActiveNode Is Nothing Then Return
                overrideToModify = Me.DisplayTree.ActiveNode.Override
        End Select

        Select Case e.TreeNode.CheckedState
            Case CheckState.Checked
                overrideToModify.HotTracking = DefaultableBoolean.True
            Case CheckState.Indeterminate
                overrideToModify.HotTracking = DefaultableBoolean.Default
            Case CheckState.Unchecked
                overrideToModify.HotTracking = DefaultableBoolean.False
        End Select

    End Sub

    ''' <summary>
    ''' Records each press so the DoubleClick handler, which gets no coordinates, can find the node
    ''' under the pointer.
    ''' </summary>
    Private Sub AppearanceTree_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AppearanceTree.MouseDown
        Me.LastMouseDown = New Drawing.Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Only the single-node and nodes-collection scopes depend on which node is active. Their two
    ''' checkboxes are reset here to the new node's current HotTracking values, while the other four
    ''' scopes keep theirs.
    ''' </summary>
    Private Sub DisplayTree_AfterActivate(ByVal sender As Object, ByVal e As NodeEventArgs) Handles DisplayTree.AfterActivate
        ' Nodes(0) is the scope's Overrides node and its Nodes(0) is the checkbox, as
        ' AddOverrideNodes orders them.
        Dim singleNodeHotTrackingNode As UltraTreeNode = Me.AppearanceTree.Nodes("Control").Nodes("Single Node").Nodes(0).Nodes(0)
        Dim nodesCollectionHotTrackingNode As UltraTreeNode = Me.AppearanceTree.Nodes("Control").Nodes("Nodes Collection").Nodes(0).Nodes(0)
        Dim newActiveNode As UltraTreeNode = e.TreeNode

        Select Case newActiveNode.Override.HotTracking
            Case DefaultableBoolean.Default
                singleNodeHotTrackingNode.CheckedState = CheckState.Indeterminate
            Case DefaultableBoolean.False
                singleNodeHotTrackingNode.CheckedState = CheckState.Unchecked
            Case DefaultableBoolean.True
                singleNodeHotTrackingNode.CheckedState = CheckState.Checked
        End Select
        ' Reads the collection-level value, which can differ from the node's own; for example a
        ' root with Default whose collection is True shows Indeterminate above and Checked below.
        Select Case newActiveNode.ParentNodesCollection.Override.HotTracking
            Case DefaultableBoolean.Default
                nodesCollectionHotTrackingNode.CheckedState = CheckState.Indeterminate
            Case DefaultableBoolean.False
                nodesCollectionHotTrackingNode.CheckedState = CheckState.Unchecked
            Case DefaultableBoolean.True
                nodesCollectionHotTrackingNode.CheckedState = CheckState.Checked
        End Select

    End Sub

End Class
