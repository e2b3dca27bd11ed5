/*
 * Checks that the row selectors in the 20-row grid are wide enough for the active-row mark plus
 * the two-digit number "20". The left edge of the last row's first cell serves as the selector
 * width.
 */
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace Excel_Formula_Solving_CS.Tests
{
    public class RowNumberTests
    {
        [Fact]
        public void RowSelectors_HoldTheActiveMarkAndTwoDigitNumbers()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                Infragistics.Win.UltraWinGrid.UltraGrid grid = (Infragistics.Win.UltraWinGrid.UltraGrid)form.Controls.Find("ugData", true).Single();
                Assert.Equal(20, grid.Rows.Count);
                // The selector left of row 20's first cell holds the active row's mark (10 pixels) and the number "20".
                Rectangle cell = grid.Rows[19].Cells[0].GetUIElement(null, null).Rect;
                // For example, if "20" measures 14 pixels in the grid font, the cell must start at
                // x 24 or more. The message reports the actual width.
                Assert.True(cell.X >= 10 + TextRenderer.MeasureText("20", grid.Font).Width, "the selectors are " + cell.X + " wide");
            }
            finally
            {
                form.Close();
            }
        }
    }
}
