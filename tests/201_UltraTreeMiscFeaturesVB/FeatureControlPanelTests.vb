' Drives the tree sample's main form from xUnit tests that each get a fresh, shown instance and
' close it in Dispose. Each test picks a feature in listBox1 and opens the modal control panel
' through UsePanel. UsePanel hooks Application.Idle so its action runs on the panel while the
' panel's modal loop is live. Once the panel closes, control returns and the test checks the tree.
' Find resolves controls by name anywhere in a form's control tree, and the shared Find and
' UsePanel are reused by the other tree test classes.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_MiscFeatures_VB
Imports Xunit

Public Class FeatureControlPanelTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so each test starts from a newly
    ''' loaded form with ten roots of ten children each.
    ''' </summary>
    Private ReadOnly main As New frmMain()

    Public Sub New()
        main.Show()
        ' Pumps pending messages so the form finishes loading and laying out before a test reads
        ' its controls.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Close()
    End Sub

    Friend Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' The True argument searches nested containers too; Single throws unless exactly one
        ' control has the name, and DirectCast throws if that control is not a T.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Private Sub UsePanel(feature As NewFeatureType, action As Action(Of frmControlPanel))
        UsePanel(main, feature, action)
    End Sub

    ''' <summary>
    ''' Picks the feature, presses Control Panel and, once the modal panel shows, runs the action on
    ''' it and closes it with its Close button.
    ''' </summary>
    Friend Shared Sub UsePanel(main As frmMain, feature As NewFeatureType, action As Action(Of frmControlPanel))
        ' The enum's integer value is used as the list index, so this relies on the list's item
        ' order matching NewFeatureType's order.
        Find(Of ListBox)(main, "listBox1").SelectedIndex = CInt(feature)
        ' Declared before the lambda is assigned so the lambda can refer to itself and unhook.
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub(sender, e)
                     ' Idle can fire before the panel exists, for example from the main form's own
                     ' loop, so the handler waits until a frmControlPanel is open.
                     Dim panel = Application.OpenForms.OfType(Of frmControlPanel)().FirstOrDefault()
                     If panel Is Nothing Then Return
                     ' Unhooks before running the action, so idle events raised while the action
                     ' works cannot run it a second time.
                     RemoveHandler Application.Idle, onIdle
                     Try
                         action(panel)
                     Finally
                         ' The close is in Finally so a failed assertion still closes the panel;
                         ' otherwise the modal loop started at the click below would never return
                         ' and the test would hang.
                         Find(Of Button)(panel, "cmdClose").PerformClick()
                     End Try
                 End Sub
        ' Hooked before the click because PerformClick blocks while the modal panel is open, and
        ' the action can only run from idle events inside that loop.
        AddHandler Application.Idle, onIdle
        Find(Of Button)(main, "button1").PerformClick()
    End Sub

    Private ReadOnly Property Tree As UltraTree
        Get
            Return Find(Of UltraTree)(main, "ultraTree1")
        End Get
    End Property

    <Fact>
    Public Sub Load_ListsSixFeatures_AndDescribesTheFirst()
        Assert.Equal(6, Find(Of ListBox)(main, "listBox1").Items.Count)
        Assert.StartsWith("Nodes can be cut, copied and pasted", Find(Of TextBox)(main, "textBox1").Text)
        ' The sample loads ten root nodes, and the first root has ten children.
        Assert.Equal(10, Tree.Nodes.Count)
        Assert.Equal(10, Tree.Nodes(0).Nodes.Count)
    End Sub

    <Fact>
    Public Sub CutCopyPastePanel_CopiesFirstRootIntoActiveNode()
        ' Pasted nodes go under the active node, so node 1 is made the paste target before the
        ' panel opens.
        Tree.ActiveNode = Tree.Nodes(1)
        UsePanel(NewFeatureType.CutCopyPaste,
                 Sub(panel)
                     Find(Of Button)(panel, "cmdCopySelectedNodes").PerformClick()
                     Find(Of Button)(panel, "cmdPasteNodes").PerformClick()
                 End Sub)
        ' Ten existing children plus the pasted copy gives 11, and the copy is appended last at
        ' index 10.
        Assert.Equal(11, Tree.Nodes(1).Nodes.Count)
        Assert.Equal(Tree.Nodes(0).Text, Tree.Nodes(1).Nodes(10).Text)
    End Sub

    <Fact>
    Public Sub CtrlCThenCtrlV_CopiesTheSelectedNodeUnderTheActiveNode()
        Tree.ActiveNode = Tree.Nodes(2)
        Tree.Nodes(2).Selected = True
        ' OnKeyDown is protected, so it is reached by reflection; this feeds key strokes to the
        ' tree without needing keyboard focus.
        Dim keyDown As MethodInfo = GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic)
        keyDown.Invoke(Tree, New Object() {New KeyEventArgs(Keys.Control Or Keys.C)})
        Tree.ActiveNode = Tree.Nodes(1)
        keyDown.Invoke(Tree, New Object() {New KeyEventArgs(Keys.Control Or Keys.V)})
        ' The root count staying at 10 shows the paste went under node 1 rather than beside it.
        Assert.Equal(10, Tree.Nodes.Count)
        Assert.Equal(Tree.Nodes(2).Text, Tree.Nodes(1).Nodes(10).Text)
    End Sub

    <Fact>
    Public Sub SpacingAndMultilinePanels_SetControlLevelOverride_AndResetRestoresDefault()
        UsePanel(NewFeatureType.InterNodeSpacing,
                 Sub(panel)
                     Dim slider = Find(Of TrackBar)(panel, "tbNodeSpacingBefore")
                     slider.Value = 6
                     ' Setting Value alone raises no Scroll event, so OnScroll is invoked to run
                     ' the panel's scroll handler that copies the value to the override and the
                     ' label.
                     GetType(TrackBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(slider, New Object() {EventArgs.Empty})
                     Assert.Equal(6, Tree.Override.NodeSpacingBefore)
                     Assert.Equal("NodeSpacingBefore (6)", Find(Of Label)(panel, "lblNodeSpacingBefore").Text)
                     Find(Of Button)(panel, "cmdResetNodeSpacingBefore").PerformClick()
                 End Sub)
        ' After the reset button the override reads -1 again, the value the test expects when the
        ' spacing is not set.
        Assert.Equal(-1, Tree.Override.NodeSpacingBefore)

        UsePanel(NewFeatureType.MultilineNodes,
                 Sub(panel) Find(Of CheckBox)(panel, "chkMultiline").CheckState = CheckState.Checked)
        Assert.Equal(DefaultableBoolean.True, Tree.Override.Multiline)
    End Sub

    <Fact>
    Public Sub SavedLayout_KeepsTheTreesAndLevelsOverrides_AndLoadingPutsThemBack()
        ' A unique temp name keeps runs from sharing or overwriting each other's file.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "tree201_" & Guid.NewGuid().ToString("N") & ".xml")
        Try
            UsePanel(NewFeatureType.MultilineNodes,
                     Sub(panel) Find(Of CheckBox)(panel, "chkMultiline").CheckState = CheckState.Checked)
            Tree.NodeLevelOverrides(1).MaxLabelWidth = 90
            Tree.NodeLevelOverrides(2).NodeSpacingAfter = 5
            ' Height of the first root with multiline on and level 1 labels capped at 90 pixels;
            ' it is the reference for the checks below.
            Dim tall = Tree.Nodes(0).Bounds.Height
            Tree.SaveAsXml(file)

            UsePanel(NewFeatureType.MultilineNodes,
                     Sub(panel) Find(Of CheckBox)(panel, "chkMultiline").CheckState = CheckState.Unchecked)
            Tree.NodeLevelOverrides(1).MaxLabelWidth = 0
            ' The returned node is discarded; the call is made so the tree brings its node layout
            ' up to date before Bounds is read.
            Tree.GetNodeFromPoint(0, 0)
            ' Single-line text with no width cap fits on one line, so the node comes out shorter
            ' than the saved layout's.
            Assert.True(Tree.Nodes(0).Bounds.Height < tall)

            Tree.LoadFromXml(file)
            Tree.GetNodeFromPoint(0, 0)
            Assert.Equal(DefaultableBoolean.True, Tree.Override.Multiline)
            Assert.Equal(90, Tree.NodeLevelOverrides(1).MaxLabelWidth)
            Assert.Equal(5, Tree.NodeLevelOverrides(2).NodeSpacingAfter)
            ' Loading the file restores both the multiline setting and the level overrides, so the
            ' node gets back its saved height.
            Assert.Equal(tall, Tree.Nodes(0).Bounds.Height)
        Finally
            ' Deleted in Finally so a failed assertion does not leave the temp file behind.
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub SingleLineNodes_DrawAllTheirLinesOnOneLine_AndTheDescriptionFillsItsBox()
        Dim label = Tree.UIElement.GetDescendant(GetType(NodeTextUIElement))
        ' The three lines are measured as one line of text, and 8 pixels are allowed as slack; a
        ' label at least that wide was not wrapped.
        Assert.True(label.Rect.Width > TextRenderer.MeasureText("Root node 1 Line 2 Line 3", Tree.Font).Width - 8)
        Dim box = Find(Of TextBox)(main, "textBox1")
        ' The description box must fill its parent's display area to within 10 pixels.
        Assert.True(box.Height > box.Parent.DisplayRectangle.Height - 10)
    End Sub

End Class
