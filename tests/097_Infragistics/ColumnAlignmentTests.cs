/*
 * Switches the data-bound tree to the OutlookExpress view through the form's option set, lets the
 * layout run, and checks that the first book's Author cell in every category starts at the same x
 * position.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace TreeDataBinding.Tests
{
    public class ColumnAlignmentTests
    {
        [Fact]
        public void OutlookExpress_EachCategorysBooksLineUpInTheSameColumns()
        {
            using (var form = new TreeDataBinding())
            {
                form.Show();
                var tree = (UltraTree)form.Controls.Find("ultraTree1", true).Single();
                ((UltraOptionSet)form.Controls.Find("osViewStyle", true).Single()).CheckedIndex = (int)ViewStyle.OutlookExpress;
                // Lets the view change lay out the tree's UI elements before their rectangles are
                // read.
                Application.DoEvents();
                var xs = tree.Nodes.Cast<UltraTreeNode>().Select(category => tree.UIElement.GetDescendant(typeof(Infragistics.Win.UIElement), category.Nodes[0].Cells["Author"]).Rect.X).ToArray();
                // One x position per category, four in all.
                Assert.Equal(4, xs.Length);
                Assert.All(xs, x => Assert.Equal(xs[0], x));
            }
        }
    }
}
