/*
 * Drives the new-features demo's main form through its feature list, its tree and its modal
 * control panel, and checks that each panel writes its settings onto the tree. xUnit builds a new
 * instance of the class for every test, so each test gets its own form. The constructor shows that
 * form and pumps messages, and Dispose closes it. Controls are looked up by name anywhere in a
 * form's control hierarchy. UsePanel can act on the panel only from inside the panel's own message
 * loop, because the Control Panel click does not return until the panel has closed.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinTree;
using UltraTree_NewFeatures;
using Xunit;

public class FeatureControlPanelTests : IDisposable
{
    /// <summary>
    /// The field initializer builds the form before the constructor shows it, so no test ever sees
    /// a second form.
    /// </summary>
    internal readonly frmMain main = new frmMain();

    public FeatureControlPanelTests()
    {
        main.Show();
        // Pumps pending messages so that Load has filled the list, the description box and the
        // tree before any assertion reads them.
        Application.DoEvents();
    }

    public void Dispose()
    {
        // Closing a shown modeless form also disposes it, which releases this test's form and its
        // controls.
        main.Close();
    }

    internal static T Find<T>(Form form, string name) where T : Control
    {
        // Searches child controls recursively. Single throws when the name matches no control or
        // more than one, so a wrong name fails the test instead of acting on some other control.
        return (T)form.Controls.Find(name, true).Single();
    }

    // Picks the feature, presses Control Panel and, once the modal panel shows, runs the action on
    // it and closes it with its Close button.
    internal void UsePanel(NewFeatureType feature, Action<frmControlPanel> action)
    {
        // The cast uses the enum value as the list index, so the list's items must stay in
        // NewFeatureType's order.
        Find<ListBox>(main, "listBox1").SelectedIndex = (int)feature;
        // Declared before it is assigned so that the lambda can refer to itself when it unhooks.
        EventHandler onIdle = null;
        onIdle = (sender, e) =>
        {
            // Idle can fire before the panel exists, so the handler does nothing until a control
            // panel is open.
            var panel = Application.OpenForms.OfType<frmControlPanel>().FirstOrDefault();
            if (panel == null)
                return;
            // Unhooks before acting so that the closing of the panel and any later idle messages
            // cannot run the action a second time.
            Application.Idle -= onIdle;
            // The Close click sits in finally so that a failing assertion still ends the modal
            // loop. Without it the button1 click would never return and the test would hang.
            try { action(panel); }
            finally { Find<Button>(panel, "cmdClose").PerformClick(); }
        };
        // Must be hooked before the click, since nothing after PerformClick runs until the panel
        // is closed.
        Application.Idle += onIdle;
        Find<Button>(main, "button1").PerformClick();
    }

    internal UltraTree Tree
    {
        // Looked up again on each access rather than cached in a field.
        get { return Find<UltraTree>(main, "ultraTree1"); }
    }

    [Fact]
    public void Load_ListsSixFeatures_AndDescribesTheFirst()
    {
        // Load gives one list item per feature and a description of the first feature, and fills
        // the tree with 10 roots that each have 10 children.
        Assert.Equal(6, Find<ListBox>(main, "listBox1").Items.Count);
        Assert.StartsWith("Nodes can be cut, copied and pasted", Find<TextBox>(main, "textBox1").Text);
        Assert.Equal(10, Tree.Nodes.Count);
        Assert.Equal(10, Tree.Nodes[0].Nodes.Count);
        // Selecting another feature rewrites the description. Only its being non-empty is checked.
        Find<ListBox>(main, "listBox1").SelectedIndex = (int)NewFeatureType.SavingLoadingLayouts;
        Assert.NotEqual("", Find<TextBox>(main, "textBox1").Text);
    }

    [Fact]
    public void CutCopyPastePanel_CopiesFirstRootIntoActiveNode()
    {
        // The active node is the paste target. The assertions expect the first root's copy to land
        // as the eleventh child, index 10, of the second root, after its 10 existing children.
        Tree.ActiveNode = Tree.Nodes[1];
        UsePanel(NewFeatureType.CutCopyPaste, panel =>
        {
            // The panel's caption is "ControlPanel - " followed by the description of the feature
            // item it was opened for.
            Assert.Equal("ControlPanel - " + new NewFeatureItem(NewFeatureType.CutCopyPaste).Description, panel.Text);
            Find<Button>(panel, "cmdCopySelectedNodes").PerformClick();
            Find<Button>(panel, "cmdPasteNodes").PerformClick();
        });
        Assert.Equal(11, Tree.Nodes[1].Nodes.Count);
        Assert.Equal(Tree.Nodes[0].Text, Tree.Nodes[1].Nodes[10].Text);
    }

    [Fact]
    public void CtrlXThenCtrlV_MovesTheSelectedNodeUnderTheActiveNode()
    {
        UltraTreeNode moved = Tree.Nodes[2];
        Tree.ActiveNode = moved;
        moved.Selected = true;
        // OnKeyDown is protected, so it is called through reflection, which delivers the keys to
        // the tree's own handling without real keyboard focus.
        MethodInfo keyDown = typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic);
        // Ctrl+X takes out the selected third root, so the root count drops from 10 to 9, and
        // Ctrl+V puts it under the second root, which is now active.
        keyDown.Invoke(Tree, new object[] { new KeyEventArgs(Keys.Control | Keys.X) });
        Tree.ActiveNode = Tree.Nodes[1];
        keyDown.Invoke(Tree, new object[] { new KeyEventArgs(Keys.Control | Keys.V) });
        Assert.Equal(9, Tree.Nodes.Count);
        // Assert.Same requires the very node object that was cut, not a copy with the same text.
        Assert.Same(moved, Tree.Nodes[1].Nodes[10]);
    }

    [Fact]
    public void SpacingAndMultilinePanels_SetControlLevelOverride_AndResetRestoresDefault()
    {
        UsePanel(NewFeatureType.InterNodeSpacing, panel =>
        {
            var slider = Find<TrackBar>(panel, "tbNodeSpacingBefore");
            slider.Value = 6;
            // Setting Value does not raise Scroll, so the protected OnScroll is invoked to run the
            // panel's handler that copies the slider value to the tree.
            typeof(TrackBar).GetMethod("OnScroll", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(slider, new object[] { EventArgs.Empty });
            // The control-level Override receives the spacing, not a node-level override.
            Assert.Equal(6, Tree.Override.NodeSpacingBefore);
            Find<Button>(panel, "cmdResetNodeSpacingBefore").PerformClick();
        });
        // The Reset button leaves -1 on NodeSpacingBefore, and this is checked after the panel has
        // closed.
        Assert.Equal(-1, Tree.Override.NodeSpacingBefore);

        // The handler sets redrawn on any invalidation of the tree, and it stays attached after
        // this test's panel closes.
        bool redrawn = false, redrawnWhileOpen = false;
        Tree.Invalidated += (s, e) => redrawn = true;
        UsePanel(NewFeatureType.MultilineNodes, panel =>
        {
            // Cleared inside the panel so that only invalidations caused by the checkbox count.
            redrawn = false;
            Find<CheckBox>(panel, "chkMultiline").CheckState = CheckState.Checked;
            redrawnWhileOpen = redrawn; // the tree shows every line at once, the panel still open
        });
        // Multiline takes a DefaultableBoolean, so the checked box maps to True.
        Assert.Equal(DefaultableBoolean.True, Tree.Override.Multiline);
        Assert.True(redrawnWhileOpen);
    }

    [Fact]
    public void EditorsPanel_GivesTheChosenLevelAnEditorOfTheMainForm()
    {
        UsePanel(NewFeatureType.EmbeddableEditors, panel =>
        {
            // Index 1 selects a node-level entry, and the assertions below expect it to be
            // NodeLevelOverrides[0].
            Find<ComboBox>(panel, "cboOverrides").SelectedIndex = 1;
            var editors = Find<ComboBox>(panel, "cboEditorControl");
            // The editor list holds the main form's own controls. The picker must be listed and
            // must not sit at index 0.
            int picker = editors.Items.IndexOf(main.ultraColorPicker1);
            Assert.True(picker > 0);
            editors.SelectedIndex = picker;
            Find<CheckBox>(panel, "chkUseEditor").CheckState = CheckState.Checked;
        });
        // Only the chosen level receives the editor. The control-level Override keeps no
        // EditorControl.
        Assert.Same(main.ultraColorPicker1, Tree.NodeLevelOverrides[0].EditorControl);
        Assert.Equal(DefaultableBoolean.True, Tree.NodeLevelOverrides[0].UseEditor);
        Assert.Null(Tree.Override.EditorControl);
    }

    [Fact]
    public void ShowMe_RefusesAFeatureOfNone()
    {
        // The panel is built directly rather than through button1. Assert.Throws<Exception> passes
        // only if exactly Exception is thrown, not a subclass.
        using (var panel = new frmControlPanel())
            Assert.Throws<Exception>(() => panel.ShowMe(main, Tree, new NewFeatureItem(NewFeatureType.None), main.Location));
    }
}
