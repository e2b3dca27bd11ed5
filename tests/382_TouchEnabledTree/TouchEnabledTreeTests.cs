/*
 * Tests the tree sample form: its loaded nodes and combo lists, the touch button, and the two
 * combos that set node and view style. The root count is compared with a fresh Library's
 * Categories, so the tree holds one root per category. The touch change is measured through the
 * top of the second root node, which depends on the height of the node above it.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTree;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TouchEnabledTree.Tests
{
    public class TouchEnabledTreeTests : IDisposable
    {
        /// <summary>
        /// A new form for each test, shown by the constructor and closed by Dispose.
        /// </summary>
        private readonly TouchEnabledTree form = new TouchEnabledTree();

        public TouchEnabledTreeTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Member<T>(string name)
        {
            // A wrong field name makes GetField return null, and GetValue then throws.
            return (T)typeof(TouchEnabledTree).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        private UltraTree Tree
        {
            get { return this.Member<UltraTree>("ultraTree1"); }
        }

        [Fact]
        public void Load_BindsTheLibraryCategoriesAndListsTheStyles()
        {
            Assert.Equal(new Infragistics.Extension.Models.Library().Categories.Count, this.Tree.Nodes.Count);
            // The node style combo has one entry per NodeStyle value.
            Assert.Equal(Enum.GetValues(typeof(NodeStyle)).Length, this.Member<UltraComboEditor>("cmbNodeStyle").Items.Count);
            // The view style combo starts on its first entry.
            Assert.Equal(0, this.Member<UltraComboEditor>("cmbViewStyle").SelectedIndex);
        }

        [Fact]
        public void EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        {
            UltraButton button = this.Member<UltraButton>("btnEnableTouch");
            // The first click turns touch off, and the caption then names what the next click will
            // do.
            button.PerformClick();
            Assert.False(this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled);
            Assert.Equal("Enable Touch", button.Text);
            button.PerformClick();
            Assert.Equal("Disable Touch", button.Text);
        }

        [Fact]
        public void EnableTouchButton_MakesTheNodesLower_ThenHigherAgain()
        {
            UltraButton button = this.Member<UltraButton>("btnEnableTouch");
            // Each Bounds read follows a Refresh, so every measurement is taken after the tree
            // repaints with the current touch state.
            this.Tree.Refresh();
            // Needs at least two root nodes; the top of the second one is taken with touch on.
            int touchTop = this.Tree.Nodes[1].Bounds.Top;
            button.PerformClick();
            this.Tree.Refresh();
            Assert.True(this.Tree.Nodes[1].Bounds.Top < touchTop);
            button.PerformClick();
            this.Tree.Refresh();
            // Equal again after the second click, so the node heights are restored exactly.
            Assert.Equal(touchTop, this.Tree.Nodes[1].Bounds.Top);
        }

        [Fact]
        public void NodeStyleCombo_SetsTheNodeStyleOfTheIndex()
        {
            this.Member<UltraComboEditor>("cmbNodeStyle").SelectedIndex = 2;
            // The combo index is cast straight to the enum: index 2 gives (NodeStyle)2.
            Assert.Equal((NodeStyle)2, this.Tree.Override.NodeStyle);
        }

        [Fact]
        public void ViewStyleCombo_SetsTheViewStyleOfTheIndex()
        {
            this.Member<UltraComboEditor>("cmbViewStyle").SelectedIndex = 1;
            // The same index-to-enum mapping holds for the view style: index 1 gives (ViewStyle)1.
            Assert.Equal((ViewStyle)1, this.Tree.ViewStyle);
        }
    }
}
