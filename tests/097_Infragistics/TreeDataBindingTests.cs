/*
 * Each test shows a new TreeDataBinding form and checks how its tree is bound and how the view
 * style options and the auto-fit check box change it.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Extension.Models;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace TreeDataBinding.Tests
{
    public class TreeDataBindingTests
    {
        private static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void Load_BindsTheLibrarysCategoriesWithTheirBooks_Expanded()
        {
            using (var form = new TreeDataBinding())
            {
                form.Show();
                var tree = Find<UltraTree>(form, "ultraTree1");
                // A fresh Library is built only to count its categories, so the form must bind
                // data with the same categories.
                var library = new Library();
                Assert.Equal(library.Categories.Count, tree.Nodes.Count);
                Assert.Equal("Fiction", tree.Nodes[0].Text);
                // The first category, Fiction, holds three books, the first being Pride and
                // Prejudice.
                Assert.Equal(3, tree.Nodes[0].Nodes.Count);
                Assert.Equal("Pride and Prejudice", tree.Nodes[0].Nodes[0].Text);
                Assert.True(tree.Nodes[1].Expanded);
                // Load leaves the view style at its default.
                Assert.Equal(ViewStyle.Default, tree.ViewStyle);
            }
        }

        [Fact]
        public void ViewStyleOptions_SetTheTreesViewStyle()
        {
            using (var form = new TreeDataBinding())
            {
                form.Show();
                var tree = Find<UltraTree>(form, "ultraTree1");
                var options = Find<UltraOptionSet>(form, "osViewStyle");
                // One option per ViewStyle value, so an option index matches the enum value at
                // that position.
                Assert.Equal(System.Enum.GetValues(typeof(ViewStyle)).Length, options.Items.Count);
                // Picking option 3 gives ViewStyle 3, showing that index and enum value line up.
                options.CheckedIndex = 3;
                Assert.Equal((ViewStyle)3, tree.ViewStyle);
            }
        }

        [Fact]
        public void AutoFitColumns_FixesTheThirdViewStyleUntilUnchecked()
        {
            using (var form = new TreeDataBinding())
            {
                form.Show();
                var tree = Find<UltraTree>(form, "ultraTree1");
                var options = Find<UltraOptionSet>(form, "osViewStyle");
                var check = Find<UltraCheckEditor>(form, "chkAutoFitColumns");
                // Ticking auto-fit forces view style 2, resizes all columns and disables the view
                // style options so they can't change the style while it is on.
                check.Checked = true;
                Assert.Equal((ViewStyle)2, tree.ViewStyle);
                Assert.Equal(AutoFitColumns.ResizeAllColumns, tree.ColumnSettings.AutoFitColumns);
                Assert.False(options.Enabled);
                // Unticking returns to view style 0, not to whatever style was chosen before, and
                // gives the options back.
                check.Checked = false;
                Assert.Equal((ViewStyle)0, tree.ViewStyle);
                Assert.Equal(AutoFitColumns.None, tree.ColumnSettings.AutoFitColumns);
                Assert.True(options.Enabled);
            }
        }
    }
}
