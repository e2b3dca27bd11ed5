/*
 * Exercises the perform-action demo form: a test chooses an action in the combo box, clicks
 * Perform, then checks the tree and the list of tree-state names the form fills. Each test opens
 * its own form through Open and closes it in finally. Perform chooses the action by setting the
 * combo's text to the enum name, not by index. Message boxes are modal and would block a test, so
 * CloseNextMessageBox polls the open forms from a WinForms timer, which keeps ticking while the
 * box runs its own message loop.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTree;
using UltraTree_PerformAction_CS;
using Xunit;

// The tree loads the folder the Drive setting names (App.config: /usr/, as the part's own).
public class Form1Tests
{
    /// <summary>
    /// Searches recursively. Single throws when there are zero or several matches.
    /// </summary>
    static T Find<T>(Form form, string name) where T : Control
    {
        return (T)form.Controls.Find(name, true).Single();
    }

    static Form1 Open()
    {
        var form = new Form1();
        form.Show();
        // Pumps messages so that Load has filled the tree and the combo box before the test reads
        // them.
        Application.DoEvents();
        return form;
    }

    static void Perform(Form1 form, UltraTreeAction action)
    {
        // Setting Text to an item's exact string makes the ComboBox select that item.
        Find<ComboBox>(form, "cboPerformAction").Text = action.ToString();
        Find<Button>(form, "cmdPerform").PerformClick();
    }

    static string[] States(Form1 form)
    {
        // The items are converted to strings so that tests can compare them with state names.
        return Find<ListBox>(form, "lstCurrentState").Items.Cast<object>().Select(o => o.ToString()).ToArray();
    }

    // Closes the message box the form shows (it is modal) and hands back its caption.
    static string CloseNextMessageBox(Action show)
    {
        string caption = null;
        // A Windows Forms Timer ticks on the UI thread through window messages, so it still fires
        // while the modal box pumps messages.
        var timer = new Timer { Interval = 200 };
        timer.Tick += (s, e) =>
        {
            // ToList copies OpenForms first, because closing a form changes that collection during
            // the loop. Any form whose type name contains MessageBox is closed.
            foreach (Form f in Application.OpenForms.Cast<Form>().ToList())
                if (f.GetType().Name.Contains("MessageBox"))
                {
                    caption = f.Text;
                    f.Close();
                    timer.Stop();
                }
        };
        timer.Start();
        // finally stops and disposes the timer even if show throws or no box ever appeared, so the
        // timer cannot close a later form.
        try { show(); }
        finally { timer.Stop(); timer.Dispose(); }
        // Stays null if no matching form was found before show returned.
        return caption;
    }

    [Fact]
    public void Load_ShowsTheFoldersAndListsTheActions()
    {
        var form = Open();
        try
        {
            var tree = Find<UltraTree>(form, "ultraTree1");
            // The single root is the configured folder, and its text is the last part of the path.
            Assert.Single(tree.Nodes);
            Assert.Equal("usr", tree.Nodes[0].Text);
            // The expected count is read live from the file system, so it follows whatever that
            // folder holds on the machine.
            Assert.Equal(new DirectoryInfo("/usr/").GetDirectories().Length, tree.Nodes[0].Nodes.Count);
            var combo = Find<ComboBox>(form, "cboPerformAction");
            // The combo box lists the enum names in declaration order, and the first is selected.
            Assert.Equal(Enum.GetNames(typeof(UltraTreeAction)), combo.Items.Cast<string>().ToArray());
            Assert.Equal(0, combo.SelectedIndex);
            // Label editing is switched on at the control level.
            Assert.Equal(Infragistics.Win.DefaultableBoolean.True, tree.Override.LabelEdit);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void TypedTextThatNamesNoAction_LeavesTheChosenActionToPerform()
    {
        var form = Open();
        try
        {
            var tree = Find<UltraTree>(form, "ultraTree1");
            tree.ActiveNode = tree.Nodes[0];
            var combo = Find<ComboBox>(form, "cboPerformAction");
            // The exact name first selects ExpandNode. Text that matches no item then changes only
            // the edit text, and Perform is expected to keep using ExpandNode.
            combo.Text = UltraTreeAction.ExpandNode.ToString();
            combo.Text = "Expand";
            Find<Button>(form, "cmdPerform").PerformClick();
            Assert.True(tree.Nodes[0].Expanded);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void Perform_ExpandsTheActiveNode_AndListsTheState()
    {
        var form = Open();
        try
        {
            var tree = Find<UltraTree>(form, "ultraTree1");
            tree.ActiveNode = tree.Nodes[0];
            bool redrawn = false;
            // Invalidated is raised when the tree requests a repaint, which shows the expansion
            // reached the screen without waiting for a paint.
            tree.Invalidated += (s, e) => redrawn = true;
            Perform(form, UltraTreeAction.ExpandNode);
            Assert.True(tree.Nodes[0].Expanded);
            Assert.True(redrawn); // the children show at once
            Assert.Contains("ActiveNodeExpanded", States(form));
            Assert.Contains("FirstNode", States(form));
        }
        finally { form.Close(); }
    }

    [Fact]
    public void Perform_MovesToTheNextNode_WithShiftAddingItToTheSelection()
    {
        var form = Open();
        try
        {
            var tree = Find<UltraTree>(form, "ultraTree1");
            tree.ActiveNode = tree.Nodes[0];
            // The root is expanded so that NextNode has a child to move to. With Shift simulated,
            // that child joins the selection instead of replacing it, so two nodes end up
            // selected.
            tree.Nodes[0].Selected = true;
            tree.Nodes[0].Expanded = true;
            Find<CheckBox>(form, "chkSimulateShiftKey").Checked = true;
            Perform(form, UltraTreeAction.NextNode);
            Assert.Same(tree.Nodes[0].Nodes[0], tree.ActiveNode);
            Assert.Equal(2, tree.SelectedNodes.Count);
            Assert.Contains("ActiveNodeHasParent", States(form));
        }
        finally { form.Close(); }
    }

    [Fact]
    public void Perform_DeletesTheSelectedNodes()
    {
        var form = Open();
        try
        {
            var tree = Find<UltraTree>(form, "ultraTree1");
            var root = tree.Nodes[0];
            int count = root.Nodes.Count;
            root.Expanded = true;
            tree.ActiveNode = root.Nodes[0];
            // DeleteNodes acts on the selected nodes, so the active child is selected first.
            // Afterwards NodesSelected is no longer listed.
            Perform(form, UltraTreeAction.SelectActiveNode);
            Perform(form, UltraTreeAction.DeleteNodes);
            Assert.Equal(count - 1, root.Nodes.Count);
            Assert.DoesNotContain("NodesSelected", States(form));
        }
        finally { form.Close(); }
    }

    [Fact]
    public void Perform_AnActionTheStateDisallows_ShowsAMessage()
    {
        var form = Open();
        try
        {
            var tree = Find<UltraTree>(form, "ultraTree1");
            tree.ActiveNode = tree.Nodes[0];
            // Collapsing a root that is not expanded is expected to be refused with a box
            // captioned PerformAction.
            string caption = CloseNextMessageBox(() => Perform(form, UltraTreeAction.CollapseNode));
            Assert.Equal("PerformAction", caption);
            Assert.Contains("ActiveNode", States(form));
        }
        finally { form.Close(); }
    }

    [Fact]
    public void LeavingTheTree_ListsItsState()
    {
        var form = Open();
        try
        {
            var tree = Find<UltraTree>(form, "ultraTree1");
            tree.ActiveNode = tree.Nodes[0];
            // The Leave handler is private, so it is invoked directly instead of moving focus off
            // the tree. For the active, unexpanded first root, the list then holds exactly these
            // four names, in this order.
            typeof(Form1).GetMethod("ultraTree1_Leave", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(form, new object[] { tree, EventArgs.Empty });
            Assert.Equal(new[] { "ActiveNode", "ActiveNodeExpandable", "FirstNode", "LastNode" }, States(form));
        }
        finally { form.Close(); }
    }
}
