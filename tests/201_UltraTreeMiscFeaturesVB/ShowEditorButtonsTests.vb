' Checks two settings of the editor-button option using a date editor attached through the control
' panel. The width helper repaints the tree and measures a node's label element, and it is read
' once before any editor is attached as the baseline. With ActiveAndHotTracked, the 16-pixel
' drop-down button widens only the active node's label and follows the active node. With Never,
' editing a node shows the date editor, but a press where its arrow would be drops nothing down.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_MiscFeatures_VB
Imports Xunit

Public Class ShowEditorButtonsTests

    <Fact>
    Public Sub ActiveAndHotTracked_ButtonsTheActiveNodeOnly_AndNeverEditsWithoutTheDropDown()
        Dim main As New frmMain()
        Try
            main.Show()
            Application.DoEvents()
            Dim tree = FeatureControlPanelTests.Find(Of UltraTree)(main, "ultraTree1")
            Dim first = tree.Nodes(0), second = first.Nodes(0)
            ' Repaints first so the UI element tree matches the current settings before the label
            ' rectangle is read.
            Dim width = Function(node As UltraTreeNode)
                            tree.Refresh()
                            Return tree.UIElement.GetDescendant(GetType(UIElement), node).GetDescendant(GetType(NodeTextUIElement)).Rect.Width
                        End Function
            ' Widths with no editor attached; the expected values below add 16 pixels to these.
            Dim firstWidth = width(first), secondWidth = width(second)
            ' Every choose call opens the panel again and reattaches the date editor with the
            ' given button setting.
            Dim choose = Sub(show As ShowEditorButtons)
                             FeatureControlPanelTests.UsePanel(main, NewFeatureType.EmbeddableEditors,
                                 Sub(panel)
                                     FeatureControlPanelTests.Find(Of CheckBox)(panel, "chkUseEditor").CheckState = CheckState.Checked
                                     FeatureControlPanelTests.Find(Of ComboBox)(panel, "cboShowEditorButtons").SelectedItem = show
                                     Dim editors = FeatureControlPanelTests.Find(Of ComboBox)(panel, "cboEditorControl")
                                     editors.SelectedItem = editors.Items.OfType(Of UltraDateTimeEditor)().Single()
                                 End Sub)
                         End Sub

            ' The date editor's drop-down button (16 pixels) shows on the active node, and moves with it.
            choose(ShowEditorButtons.ActiveAndHotTracked)
            tree.ActiveNode = first
            ' With the first root active, only its label grows by 16, for example from a baseline
            ' of 80 to 96, while the child keeps its width.
            Assert.Equal({firstWidth + 16, secondWidth}, {width(first), width(second)})
            tree.ActiveNode = second
            ' Moving the active node moves the extra 16 pixels from the first node to the second.
            Assert.Equal({firstWidth, secondWidth + 16}, {width(first), width(second)})

            ' Never: the label is edited in the date editor, whose arrow's place drops no calendar down either.
            choose(ShowEditorButtons.Never)
            ' BeginEdit places the date editor as a child control of the tree, and Single below
            ' requires exactly one.
            second.BeginEdit()
            Dim picker = tree.Controls.OfType(Of UltraDateTimeEditor)().Single()
            Dim dropped = False
            ' Set by BeforeDropDown, which runs before a calendar would drop down.
            AddHandler picker.BeforeDropDown, Sub(sender, e) dropped = True
            ' The press is 5 pixels in from the editor's right edge and halfway down, where a
            ' drop-down arrow would be.
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(picker, New Object() {New MouseEventArgs(MouseButtons.Left, 1, picker.Width - 5, picker.Height \ 2, 0)})
            Assert.False(dropped)
            ' EndEdit(True) cancels the edit, so the node's text is left as it was.
            second.EndEdit(True)
        Finally
            main.Close()
        End Try
    End Sub

End Class
