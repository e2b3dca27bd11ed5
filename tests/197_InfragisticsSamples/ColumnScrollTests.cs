using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.UltraWinSpreadsheet;
using Xunit;

namespace InfragisticsSamples197.Tests
{
    public class ColumnScrollTests
    {
        private static IEnumerable<Control> All(Control parent)
        {
            foreach (Control child in parent.Controls)
            {
                yield return child;
                foreach (Control grandChild in All(child))
                    yield return grandChild;
            }
        }

        [Fact]
        public void TheSpreadsheetBesideTheSortPanel_ScrollsSidewaysToTheProjectsColumn()
        {
            var form = new SampleForm();
            try
            {
                form.Show();
                var spreadsheet = All(form).OfType<UltraSpreadsheet>().Single();
                var panel = All(form).Single(c => c.Name == "PanelRight");
                // The spreadsheet fills what the sort panel leaves, not the space under it.
                Assert.True(spreadsheet.Right <= panel.Left);
                var bar = spreadsheet.Controls.OfType<HScrollBar>().Single();
                Assert.True(bar.Visible);
                // At its end the bar shows the last used column (I, Projects) as the last column.
                bar.Value = bar.Maximum - bar.LargeChange + 1;
                Assert.Equal(8, bar.Value + bar.LargeChange - 1);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
