' Checks what the view-style and node-style options do to the tree. For the view styles, a
' header's presence is measured from the gaps it leaves in the node layout. For the node styles,
' it tests how a click on a check box spreads to parents and children. Each test shows the form,
' finds the tree and option sets by name, and closes the form in Finally. press sends a left
' mouse-down 6 pixels inside the last child element of a node line's first element, through the
' protected OnMouseDown.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class TreeStylesTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub ViewStyleOptions_GridPutsHeadersOverEachIsland_OutlookExpressOneAtTheTop_CrossTabNone()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = Find(Of UltraTree)(form, "ultraTree1")
            Dim viewStyles = Find(Of UltraOptionSet)(form, "osViewStyle")
            Dim fiction = tree.Nodes(0)
            ' The gap above a node's line is the header row drawn there.
            Dim gaps = Function()
                           ' Refresh repaints at once, so the node bounds read next reflect the
                           ' view style just picked.
                           tree.Refresh()
                           ' The first number is the room above the first root node; the second is
                           ' the room between that node and its first child.
                           Return New Integer() {fiction.Bounds.Top, fiction.Nodes(0).Bounds.Top - fiction.Bounds.Bottom}
                       End Function

            viewStyles.CheckedIndex = ViewStyle.Grid
            Dim grid = gaps()
            viewStyles.CheckedIndex = ViewStyle.OutlookExpress
            Dim outlook = gaps()
            viewStyles.CheckedIndex = ViewStyle.CrossTabView
            Dim crossTab = gaps()

            ' Grid puts a header over both the roots and the child island, of the same height, for
            ' example {20, 20}; the message shows the measured pair if this fails.
            Assert.True(grid(0) > 0 AndAlso grid(1) = grid(0), "grid: " & String.Join(",", grid))
            ' OutlookExpress keeps the top header at Grid's height and leaves no gap above the
            ' children.
            Assert.Equal(New Integer() {grid(0), 0}, outlook)
            ' CrossTabView draws no header at either place.
            Assert.Equal(New Integer() {0, 0}, crossTab)
        Finally
            form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CheckBoxNodeStyle_ChecksEachNodeAlone_SynchronizedCarriesTheCheck()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = Find(Of UltraTree)(form, "ultraTree1")
            Dim nodeStyles = Find(Of UltraOptionSet)(form, "osNodeStyle")
            Dim press = Sub(node As UltraTreeNode)
                            Dim line = tree.UIElement.GetDescendant(GetType(NodeClientAreaUIElement)).ChildElements.First(Function(l) l.GetContext(GetType(UltraTreeNode), True) Is node)
                            Dim box = line.ChildElements(0).ChildElements.Last().Rect
                            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, New Object() {New MouseEventArgs(MouseButtons.Left, 1, box.X + 6, box.Y + 6, 0)})
                        End Sub
            Dim fiction = tree.Nodes(0)
            Dim science = tree.Nodes(1)
            Dim poetry = tree.Nodes(3)

            nodeStyles.CheckedIndex = NodeStyle.CheckBox
            For Each book As UltraTreeNode In fiction.Nodes
                press(book)
            Next
            press(science)
            ' Under CheckBox each node is independent: checking every fiction book leaves fiction
            ' unchecked, and checking science leaves its first book unchecked.
            Assert.Equal(CheckState.Unchecked, fiction.CheckedState)
            Assert.Equal(CheckState.Checked, science.CheckedState)
            Assert.Equal(CheckState.Unchecked, science.Nodes(0).CheckedState)

            nodeStyles.CheckedIndex = NodeStyle.Synchronized
            press(poetry.Nodes(0))
            ' Under Synchronized, checking one of poetry's children leaves poetry Indeterminate,
            ' because its other children are still unchecked.
            Assert.Equal(CheckState.Indeterminate, poetry.CheckedState)
            press(poetry)
            ' Checking the parent carries the check down to its children, including the second
            ' one.
            Assert.Equal(CheckState.Checked, poetry.Nodes(1).CheckedState)
        Finally
            form.Close()
        End Try
    End Sub

End Class
