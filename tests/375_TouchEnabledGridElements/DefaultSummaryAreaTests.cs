/*
 * Adds Sum and Maximum summaries on Price to band zero, groups by Processor and expands every row.
 * The summaries are then read two ways: from one group-by row's description, and from the grid's
 * non-public GetLines. The lines that method returns are filtered to lists of SummaryValue and
 * flattened in order, giving a Sum and Maximum pair for each of the three groups.
 */
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace TouchEnabledGridElements.Tests
{
    // With the Default summary display area, grouped by Processor, each group-by row shows its group's Sum and
    // Maximum of Price, and so does a summary line under each group's rows.
    public class DefaultSummaryAreaTests
    {
        [Fact]
        public void GroupedWithTheDefaultArea_GroupByRowsAndGroupsShowTheirSummaries()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                UltraGridBand band = grid.DisplayLayout.Bands[0];
                band.Summaries.Add(SummaryType.Sum, band.Columns["Price"], SummaryPosition.UseSummaryPositionColumn);
                band.Summaries.Add(SummaryType.Maximum, band.Columns["Price"], SummaryPosition.UseSummaryPositionColumn);
                // The third argument makes Processor a group-by column, and false sorts it
                // ascending, so band zero's top rows become group-by rows.
                band.SortedColumns.Add("Processor", false, true);
                grid.Rows.ExpandAll(true);
                // Index 1 is the second group in ascending Processor order, and the assertions
                // below pin it to the group whose Sum is 2449.
                UltraGridGroupByRow i5 = (UltraGridGroupByRow)grid.Rows[1];
                Assert.Contains("Sum = 2449", i5.DescriptionWithSummaries);
                Assert.Contains("Maximum = 1250", i5.DescriptionWithSummaries);
                // GetLines is not public and is reached by reflection. Only entries that are
                // List<SummaryValue> are kept on the next line, so any other entries are skipped.
                IEnumerable lines = (IEnumerable)typeof(UltraGrid).GetMethod("GetLines", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, null);
                string[] shown = lines.OfType<List<SummaryValue>>().SelectMany(line => line.Select(v => v.SummaryText)).ToArray();
                Assert.Equal(new[] { "Sum = 999", "Maximum = 999", "Sum = 2449", "Maximum = 1250", "Sum = 2450", "Maximum = 1400" }, shown);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
