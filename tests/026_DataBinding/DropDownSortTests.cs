using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace DataBinding.Tests
{
    // A sort made in the OwnerKey cell's list is the owners drop-down's own: the list opened in another row shows it.
    public class DropDownSortTests
    {
        /// <summary>Edits the row's OwnerKey cell and drops its list down; returns the list's grid.</summary>
        private static UltraGrid OpenOwners(UltraGrid grid, int row)
        {
            grid.ActiveCell = grid.Rows[row].Cells["OwnerKey"];
            Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode));
            ComboBox cell = grid.Controls.OfType<ComboBox>().Single();
            cell.GetType().GetMethod("ShowList", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(cell, null);
            UltraGrid list = (UltraGrid)cell.GetType().GetField("list", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(cell);
            list.Refresh();
            return list;
        }

        [Fact]
        public void TheOwnersListOpenedInAnotherRow_KeepsItsSort()
        {
            using (DataBindingTests sample = new DataBindingTests())
            {
                UltraGrid grid = sample.Appointments;
                UltraGrid list = OpenOwners(grid, 1);
                SortedPositionTests.Press(list, list.DisplayLayout.Bands[0].Columns["Key"].Header.GetUIElement().Rect);
                SortedPositionTests.Press(list, list.DisplayLayout.Bands[0].Columns["Key"].Header.GetUIElement().Rect);
                Assert.True(grid.PerformAction(UltraGridAction.ExitEditMode));

                list = OpenOwners(grid, 2);
                Assert.Equal(SortIndicator.Descending, list.DisplayLayout.Bands[0].Columns["Key"].SortIndicator);
                Assert.Equal("Zach", list.Rows[0].Cells["Key"].Text);
            }
        }
    }
}
