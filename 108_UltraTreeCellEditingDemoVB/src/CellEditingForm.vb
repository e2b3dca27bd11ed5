Imports Infragistics.Win.UltraWinTree

''' <summary>
''' The part's form (the part held none): a tree whose nodes have cells to edit, and a property grid
''' that shows the wrapper of what the user selects, a node or cell clicked in the tree, or one of the
''' tree's settings objects picked in the list above the grid (the tree, its column settings, its
''' override, the column set and its columns). A change in the grid applies to the tree at once.
''' </summary>
Public Class CellEditingForm
    Inherits Form

    Friend WithEvents ultraTree1 As New UltraTree()
    Friend WithEvents cboSettings As New ComboBox()
    Friend propertyGrid1 As New PropertyGrid()

    Public Sub New()
        Text = "UltraTree Cell Editing"
        ClientSize = New Size(820, 480)
        ultraTree1.Dock = DockStyle.Fill
        ultraTree1.ViewStyle = ViewStyle.FreeForm
        ultraTree1.ColumnSettings.AllowCellEdit = AllowCellEdit.Full
        Dim columnSet As UltraTreeColumnSet = ultraTree1.ColumnSettings.RootColumnSet
        columnSet.Key = "Products"
        columnSet.Columns.Add("Name").DataType = GetType(String)
        columnSet.Columns.Add("Price").DataType = GetType(Decimal)
        columnSet.Columns.Add("Notes").DataType = GetType(String)
        ' A narrow column: a longer note is cut off and shows whole in a tip.
        columnSet.Columns("Notes").LayoutInfo.PreferredCellSize = New Size(120, 0)
        Dim fruit As UltraTreeNode = AddNode(ultraTree1.Nodes, "Fruit", Nothing, "Fresh every morning")
        AddNode(fruit.Nodes, "Apple", 0.5D, "Crisp and sweet, from the valley")
        AddNode(fruit.Nodes, "Pear", 0.65D, "Ripe in autumn")
        Dim bakery As UltraTreeNode = AddNode(ultraTree1.Nodes, "Bakery", Nothing, "Baked on site")
        AddNode(bakery.Nodes, "Bread", 2.2D, "Sourdough with a long rise")
        AddNode(bakery.Nodes, "Roll", 0.4D, "Soft")
        ultraTree1.ExpandAll()

        cboSettings.DropDownStyle = ComboBoxStyle.DropDownList
        cboSettings.Dock = DockStyle.Top
        cboSettings.Items.Add(New UltraTreeNAS2005Vol3Properties(ultraTree1))
        cboSettings.Items.Add(New UltraTreeColumnSettingsNAS2005Vol3Properties(ultraTree1.ColumnSettings))
        cboSettings.Items.Add(New OverrideNAS2005Vol3Properties(ultraTree1.Override))
        cboSettings.Items.Add(New UltraTreeColumnSetNAS2005Vol3Properties(columnSet))
        For Each column As UltraTreeNodeColumn In columnSet.Columns
            cboSettings.Items.Add(New UltraTreeNodeColumnNAS2005Vol3Properties(column))
        Next
        propertyGrid1.Dock = DockStyle.Fill
        Dim panel As New Panel()
        panel.Dock = DockStyle.Right
        panel.Width = 330
        panel.Controls.Add(propertyGrid1)
        panel.Controls.Add(cboSettings)
        Controls.Add(ultraTree1)
        Controls.Add(panel)
        cboSettings.SelectedIndex = 0
    End Sub

    Private Shared Function AddNode(ByVal nodes As TreeNodesCollection, ByVal name As String, ByVal price As Object, ByVal notes As String) As UltraTreeNode
        Dim node As UltraTreeNode = nodes.Add(Nothing, name)
        node.Cells("Name").Value = name
        node.Cells("Price").Value = price
        node.Cells("Notes").Value = notes
        Return node
    End Function

    Private Sub cboSettings_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboSettings.SelectedIndexChanged
        propertyGrid1.SelectedObject = cboSettings.SelectedItem
    End Sub

    ''' <summary>A click in the tree shows the clicked cell's wrapper, or the node's where no cell was clicked.</summary>
    Private Sub ultraTree1_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ultraTree1.MouseUp
        cboSettings.SelectedIndex = -1
        If ultraTree1.ActiveCell IsNot Nothing Then
            propertyGrid1.SelectedObject = New UltraTreeNodeCellNAS2005Vol3Properties(ultraTree1.ActiveCell)
        ElseIf ultraTree1.ActiveNode IsNot Nothing Then
            propertyGrid1.SelectedObject = New UltraTreeNodeNAS2005Vol3Properties(ultraTree1.ActiveNode)
        End If
    End Sub

End Class
