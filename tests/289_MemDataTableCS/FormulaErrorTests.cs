/*
 * Checks that formula errors show as error text, in both the cells and a summary built on them. A
 * valid formula and an average summary over its column come first, and then the formula is changed
 * to divide by zero. The cells and the summary must both show "#DIV/0!", and a formula cut short
 * must give cell text starting with "#".
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace MemDataTable_CS.Tests
{
    public class FormulaErrorTests
    {
        [Fact]
        public void FormulaErrors_ShowInTheCellsAndTheSummary()
        {
            FormulaBuilderAtRunTime form = new FormulaBuilderAtRunTime();
            try
            {
                form.Show();
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                UltraGridBand band = grid.DisplayLayout.Bands[0];
                band.Columns["Unbound 1"].Formula = "[Column 1] * 2";
                band.Summaries.Add("avg", "average([Unbound 1])", SummaryPosition.UseSummaryPositionColumn, band.Columns["Unbound 1"]);
                band.Columns["Unbound 1"].Formula = "[Column 1] / 0";
                band.Columns["Unbound 3"].Formula = "[Column 1] +";
                Assert.Equal("#DIV/0!", grid.Rows[0].Cells["Unbound 1"].Text);
                Assert.Equal("#DIV/0!", grid.Rows.SummaryValues["avg"].SummaryText);
                Assert.StartsWith("#", grid.Rows[0].Cells["Unbound 3"].Text);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
