using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace InfragisticsWinUltraWinListViewS.Tests
{
    // A double-click on the folder that is already selected and active opens it; its rename box does not open.
    public class DoubleClickSelectedItemTests : FolderTreeTests
    {
        private static void Raise(UltraListView list, string method, int clicks, System.Drawing.Point at)
        {
            typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(list, new object[] { new MouseEventArgs(MouseButtons.Left, clicks, at.X, at.Y, 0) });
        }

        [Fact]
        public void AClickThenADoubleClickOnAFolder_OpensIt_WithoutItsRenameBox()
        {
            Directory.CreateDirectory(Path.Combine(this.folder, "Sub"));
            File.WriteAllText(Path.Combine(this.folder, "Sub", "b.txt"), "b");
            this.ShowAndSelectFolder();
            UltraListView list = this.Field<UltraListView>("lvwFiles");
            System.Drawing.Rectangle row = list.Items[0].UIElement.Rect;
            System.Drawing.Point at = new System.Drawing.Point(row.X + 30, row.Y + row.Height / 2);

            // A click selects Sub; the double-click's first press finds it selected and active, its second press follows.
            Raise(list, "OnMouseDown", 1, at);
            Raise(list, "OnMouseDown", 1, at);
            Assert.Empty(list.Controls.OfType<TextBox>());
            Raise(list, "OnMouseDown", 2, at);
            Raise(list, "OnMouseDoubleClick", 2, at);

            Assert.Equal(Path.Combine(this.folder, "Sub"), this.Field<UltraTree>("tvwFolders").ActiveNode.Key);
            Assert.Equal(new[] { "b.txt" }, list.Items.Cast<UltraListViewItem>().Select(i => i.Text).ToArray());
            Assert.Empty(list.Controls.OfType<TextBox>());
        }
    }
}
