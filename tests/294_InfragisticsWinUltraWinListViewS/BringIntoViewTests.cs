/*
 * Checks that choosing a location in the navigation bar selects the matching tree node and scrolls
 * it into view. Sixty subfolders are created so that the last one starts out of sight.
 */
using System.IO;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace InfragisticsWinUltraWinListViewS.Tests
{
    public class BringIntoViewTests : FolderTreeTests
    {
        [Fact]
        public void AddressBar_ToAFolderOutOfView_ScrollsTheTreeToIt()
        {
            for (int i = 0; i < 60; i++)
                Directory.CreateDirectory(Path.Combine(this.folder, "d" + i.ToString("00")));
            // Selecting the folder adds its 60 folders to the tree, collapsed under it.
            UltraTreeNode node = this.ShowAndSelectFolder();
            UltraTree tree = this.Field<UltraTree>("tvwFolders");
            UltraNavigationBar bar = this.Field<UltraNavigationBar>("unbFolders");
            UltraTreeNode last = node.Nodes[59];
            Assert.False(last.IsInView);
            // Setting SelectedLocation to the location found from the node's full path acts like
            // picking it in the address bar.
            bar.SelectedLocation = bar.FromFullPath(last.FullPath);
            Assert.Same(last, tree.SelectedNodes[0]);
            Assert.True(last.IsInView);
        }
    }
}
