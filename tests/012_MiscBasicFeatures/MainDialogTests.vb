' Opens the MiscBasicFeatures main dialog in each test and closes it in a Finally, so a failed
' assertion still closes the window. Controls are found by name anywhere in the dialog. The tests
' then check the layout, select tabs, set a property through the label's property grid, and click
' the drop-down button to show its month view.
Imports MiscBasicFeatures
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinTree
Imports Xunit

''' <summary>The main dialog lays out its tree list and tabs from its resources; its tabs, property grids and drop-downs work.</summary>
Public Class MainDialogTests

    Private Shared Function Find(Of T As Control)(dialog As Form, name As String) As T
        Return DirectCast(dialog.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub MainDialog_LaysOutTreeListAndTabs_AndTabSelectionShowsItsPage()
        Dim dialog As New MainDialog()
        Try
            dialog.Show()
            Assert.Equal("Misc Basic Features", dialog.Text)
            Dim tree = Find(Of UltraTree)(dialog, "treeList")
            Assert.Equal({"UltraLabel", "UltraButton", "UltraDropDownButton", "AnimationControl"}, tree.Nodes.Cast(Of UltraTreeNode)().Select(Function(n) n.Text).ToArray())
            Dim tabs = Find(Of UltraTabControl)(dialog, "ultraTabControl1")
            Assert.Equal(DockStyle.Left, tree.Dock)
            Assert.Equal(DockStyle.Fill, tabs.Dock)
            ' With the tree docked left and the tabs filling the rest, the tabs begin exactly at
            ' the tree's right edge.
            Assert.Equal(tree.Right, tabs.Left)
            Assert.Equal({"UltraLabel", "UltraButton", "UltraDropDownButton", "AnimationControl"}, tabs.Tabs.Cast(Of UltraTab)().Select(Function(t) t.Text).ToArray())
            tabs.SelectedTab = tabs.Tabs(1)
            Dim page = Find(Of UltraTabPageControl)(dialog, "ultraTabPageControl2")
            Dim close = Find(Of Control)(dialog, "btnClose")
            Assert.True(page.Visible)
            Assert.Same(page, close.Parent)
            Assert.Equal("Close", close.Text)
            ' The Close button must sit wholly inside its page.
            Assert.True(close.Bottom <= page.Height AndAlso close.Right <= page.Width)
            Assert.Equal("UltraButton", Find(Of Control)(dialog, "ultraButton1").Text)
        Finally
            dialog.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PropertiesTab_GridEditsTheSampleLabel()
        Dim dialog As New MainDialog()
        Try
            dialog.Show()
            Dim options = Find(Of UltraTabControl)(dialog, "tabLabelOptions")
            options.SelectedTab = options.Tabs(3)
            Assert.Equal("Properties", options.SelectedTab.Text)
            Dim grid = Find(Of PropertyGrid)(dialog, "propertyGridLabel")
            Assert.True(grid.Visible)
            ' Climbs from the selected row to the root. The grid may group rows under categories,
            ' so each category is flattened into its rows before the Text row is looked up.
            Dim root As GridItem = grid.SelectedGridItem
            While root.Parent IsNot Nothing
                root = root.Parent
            End While
            Dim textItem = root.GridItems.Cast(Of GridItem)().SelectMany(Function(g) If(g.GridItemType = GridItemType.Category, g.GridItems.Cast(Of GridItem)(), {g})).First(Function(g) g.Label = "Text")
            ' Setting Text through the descriptor on the grid's selected object, and then reading
            ' ultraLabel1, shows that the grid edits that label.
            textItem.PropertyDescriptor.SetValue(grid.SelectedObject, "Hello")
            Assert.Equal("Hello", Find(Of Control)(dialog, "ultraLabel1").Text)
        Finally
            dialog.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DropDownButton_DropsDownItsMonthView()
        Dim dialog As New MainDialog()
        Try
            dialog.Show()
            Find(Of UltraTabControl)(dialog, "ultraTabControl1").SelectedTab = Find(Of UltraTabControl)(dialog, "ultraTabControl1").Tabs(2)
            Dim monthView = Find(Of Control)(dialog, "ultraMonthViewMulti1")
            Assert.False(monthView.Visible)
            Find(Of Button)(dialog, "ultraDropDownButton1").PerformClick()
            ' Lets the drop-down open before its visibility and its ToolStrip host are checked.
            Application.DoEvents()
            Assert.True(monthView.Visible)
            Assert.IsAssignableFrom(Of ToolStrip)(monthView.Parent)
        Finally
            dialog.Close()
        End Try
    End Sub

End Class
