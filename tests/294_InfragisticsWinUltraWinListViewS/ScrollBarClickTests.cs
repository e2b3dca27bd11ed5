using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace InfragisticsWinUltraWinListViewS.Tests
{
    // A click on the folder tree's vertical scroll bar expands no folder; a click on the folder's line does.
    public class ScrollBarClickTests : FolderTreeTests
    {
        private static void Raise(Control control, string method, MouseEventArgs e)
        {
            typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(MouseEventArgs) }, null).Invoke(control, new object[] { e });
        }

        [Fact]
        public void AClickOnTheScrollBar_ExpandsNoFolder_AClickOnTheLineDoes()
        {
            for (int i = 0; i < 60; i++)
                Directory.CreateDirectory(Path.Combine(this.folder, "d" + i.ToString("00"), "sub"));
            // Selecting the folder adds its 60 folders, collapsed; expanded, it makes the tree taller than its view, with a scroll bar.
            UltraTreeNode node = this.ShowAndSelectFolder();
            UltraTree tree = this.Field<UltraTree>("tvwFolders");
            node.Parent.Expanded = node.Expanded = true;
            tree.Refresh();
            UltraTreeNode beside = node.Nodes[2];
            int y = beside.Bounds.Top + beside.Bounds.Height / 2;
            MouseEventArgs onBar = new MouseEventArgs(MouseButtons.Left, 1, tree.ClientSize.Width - 4, y, 0);
            Raise(tree, "OnMouseUp", onBar);
            Assert.DoesNotContain(node.Nodes.Cast<UltraTreeNode>(), n => n.Expanded);
            Raise(tree, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, beside.Bounds.Left + 40, y, 0));
            Assert.True(beside.Expanded);
        }
    }
}
