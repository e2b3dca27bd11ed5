' Checks that one left press on the editor button of a node that is not active begins editing that
' node with the font list already dropped down. The control panel attaches a font-name editor to
' the nodes and shows editor buttons always. The test presses the mouse at the right end of a
' child node's label through the protected OnMouseDown, then checks the drop-down and active node.
' Picking the last font and ending the edit must put that font's name into the node's text.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_MiscFeatures_VB
Imports Xunit

Public Class NodeEditorButtonTests

    <Fact>
    Public Sub OnePressOnANodesEditorButton_EditsItWithTheFontListDroppedDown_AndThePickedNameIsTheNodes()
        Dim main As New frmMain()
        Try
            main.Show()
            Application.DoEvents()
            Dim tree = FeatureControlPanelTests.Find(Of UltraTree)(main, "ultraTree1")
            FeatureControlPanelTests.UsePanel(main, NewFeatureType.EmbeddableEditors,
                Sub(panel)
                    FeatureControlPanelTests.Find(Of CheckBox)(panel, "chkUseEditor").CheckState = CheckState.Checked
                    ' Always shows the button on every node, so the child below has one while it
                    ' is not active.
                    FeatureControlPanelTests.Find(Of ComboBox)(panel, "cboShowEditorButtons").SelectedItem = ShowEditorButtons.Always
                    Dim editors = FeatureControlPanelTests.Find(Of ComboBox)(panel, "cboEditorControl")
                    editors.SelectedItem = editors.Items.OfType(Of UltraFontNameEditor)().Single()
                End Sub)
            Dim node = tree.Nodes(0).Nodes(0)
            ' The root is made active so the child node, the one pressed below, starts out
            ' inactive.
            tree.ActiveNode = tree.Nodes(0)
            ' Refresh paints the tree so its UI elements, and the label rectangle read below,
            ' exist and are current.
            tree.Refresh()

            ' One press on the button at the label's right end of a node that isn't active.
            Dim label = tree.UIElement.GetDescendant(GetType(UIElement), node).GetDescendant(GetType(NodeTextUIElement)).Rect
            ' The point is 8 pixels in from the label's right edge, where the editor button sits,
            ' at half the label's height.
            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, New Object() {New MouseEventArgs(MouseButtons.Left, 1, label.Right - 8, label.Top + label.Height \ 2, 0)})
            ' While the node is edited, the font editor's drop-down appears as the tree's only
            ' child ComboBox, and Single fails if there is not exactly one.
            Dim fonts = tree.Controls.OfType(Of ComboBox)().Single()
            Assert.True(fonts.DroppedDown)
            Assert.Same(node, tree.ActiveNode)

            fonts.SelectedIndex = fonts.Items.Count - 1
            ' EndEdit(False) keeps the edit, so the picked name is written to the node.
            node.EndEdit(False)
            Assert.Equal(fonts.Items(fonts.Items.Count - 1).ToString(), node.Text)
        Finally
            main.Close()
        End Try
    End Sub

End Class
