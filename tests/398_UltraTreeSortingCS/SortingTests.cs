/*
 * Tests the sorting demo's form and its TreeSortComparer: the tree loaded from the drive root,
 * re-sorting after the sort-by and direction choices change, and the comparer's tie-breaking and
 * handling of unreadable folders. Private controls are read by field name through reflection with
 * Member. The forms use the real file system and the UI, and the assembly attribute turns off
 * parallel runs for every test class in this assembly.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTree;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace UltraTree_Sorting_CS.Tests
{
    public class SortingTests
    {
        private static T Member<T>(object owner, string name)
        {
            // Finds only non-public instance fields. For a wrong name GetField returns null and
            // GetValue then throws.
            return (T)owner.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(owner);
        }

        private static string[] Texts(TreeNodesCollection nodes)
        {
            return nodes.Select(n => n.Text).ToArray();
        }

        [Fact]
        public void Load_FillsTheTreeFromTheDriveRoot()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                UltraTree tree = Member<UltraTree>(form, "ultraTree1");
                Assert.Equal(1, tree.Nodes.Count);
                // The root's key is the root of the drive the executable runs from, for example
                // C:\ for a program under C:\.
                Assert.Equal(Path.GetPathRoot(Application.ExecutablePath), tree.Nodes[0].Key);
                Assert.True(tree.Nodes[0].Nodes.Count > 0);
                Assert.Equal(3, Member<ComboBox>(form, "TreeLevelSortByComboBox").Items.Count);
                Assert.Equal(NodeStyle.OptionButton, tree.NodeLevelOverrides[0].NodeStyle);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void SortByAndDirection_ThenRefresh_OrdersEachLevel()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                UltraTree tree = Member<UltraTree>(form, "ultraTree1");
                ComboBox sortBy = Member<ComboBox>(form, "TreeLevelSortByComboBox");
                ComboBox direction = Member<ComboBox>(form, "TreeLevelSortDirectionComboBox");
                TreeNodesCollection level1 = tree.Nodes[0].Nodes;

                direction.SelectedItem = SortType.Descending;
                Member<Button>(form, "RefreshSortButton").PerformClick();
                // The expected order sorts the first level's texts in descending order, comparing
                // case-insensitively in the current culture, after a refresh.
                string[] expected = Texts(level1).OrderByDescending(t => t, StringComparer.CurrentCultureIgnoreCase).ToArray();
                Assert.Equal(expected, Texts(level1));

                direction.SelectedItem = SortType.Ascending;
                // Changing sort-by to TextLength is expected to re-sort without a refresh, so the
                // lengths read right after the change must already be ascending.
                sortBy.SelectedItem = TreeSortComparer.SortTypeEnum.TextLength;
                int[] lengths = Texts(level1).Select(t => t.Length).ToArray();
                Assert.Equal(lengths.OrderBy(l => l).ToArray(), lengths);

                // The direction re-sorts the nodes at once.
                direction.SelectedItem = SortType.Descending;
                // The same lengths reversed, for example 3, 5, 8 becomes 8, 5, 3.
                Assert.Equal(lengths.OrderByDescending(l => l).ToArray(), Texts(level1).Select(t => t.Length).ToArray());
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Comparer_TextLength_BreaksTiesByText()
        {
            TreeSortComparer comparer = new TreeSortComparer { SortType = TreeSortComparer.SortTypeEnum.TextLength };
            // The shorter text comes first: 2 characters against 3 gives a negative result. At
            // equal length 2, "bb" sorts after "aa", which gives a positive result.
            Assert.True(comparer.Compare(new UltraTreeNode("1", "bb"), new UltraTreeNode("2", "aaa")) < 0);
            Assert.True(comparer.Compare(new UltraTreeNode("1", "bb"), new UltraTreeNode("2", "aa")) > 0);
        }

        [Fact]
        public void Comparer_CreationTime_PutsUnreadableFoldersFirst()
        {
            TreeSortComparer comparer = new TreeSortComparer { SortType = TreeSortComparer.SortTypeEnum.CreationTime };
            string folder = Path.GetTempPath();
            // The comparer reads a node's key as a folder path. A key that contains a null
            // character names no readable folder and must sort before the temp folder.
            Assert.True(comparer.Compare(new UltraTreeNode("\0bad", "x"), new UltraTreeNode(folder, "y")) < 0);
        }
    }
}
