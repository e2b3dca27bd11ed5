/*
 * Turns row filtering on, groups band zero by Memory, and compares group-by descriptions before,
 * during and after an Equals filter on Processor. Groups whose HiddenResolved is true are dropped,
 * so the filtered list holds only the shown groups, in sort order.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace TouchEnabledGridElements.Tests
{
    // A group-by row's "(n items)" counts the group's rows that the filters leave shown, and follows the filters.
    public class GroupByCountTests
    {
        [Fact]
        public void FilteredByProcessor_TheMemoryGroupsCountTheirShownRows()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                UltraCheckEditor filtering = (UltraCheckEditor)form.Controls.Find("chkRowFiltering", true).Single();
                filtering.Checked = !filtering.Checked;
                UltraGridBand band = grid.DisplayLayout.Bands[0];
                // Descending false and group-by true make Memory a group-by column sorted
                // ascending.
                band.SortedColumns.Add("Memory", false, true);
                Application.DoEvents();
                // Single demands exactly one group whose text starts with the 6 GB prefix; with no
                // filter it counts two rows.
                Assert.Equal("Memory : 6 GB (2 items)", grid.Rows.OfType<UltraGridGroupByRow>().Single(r => r.Description.StartsWith("Memory : 6 GB")).Description);
                band.ColumnFilters["Processor"].FilterConditions.Add(FilterComparisionOperator.Equals, "Intel i5");
                Application.DoEvents();
                string[] shown = grid.Rows.OfType<UltraGridGroupByRow>().Where(r => !r.HiddenResolved).Select(r => r.Description).ToArray();
                // With only Intel i5 rows left, two groups stay shown with one row each, and a
                // count of one reads "item" in the singular.
                Assert.Equal(new[] { "Memory : 4 GB (1 item)", "Memory : 6 GB (1 item)" }, shown);
                // Clearing the conditions lifts the filter, and the 6 GB count must return to two.
                band.ColumnFilters["Processor"].FilterConditions.Clear();
                Application.DoEvents();
                Assert.Equal("Memory : 6 GB (2 items)", grid.Rows.OfType<UltraGridGroupByRow>().Single(r => r.Description.StartsWith("Memory : 6 GB")).Description);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
