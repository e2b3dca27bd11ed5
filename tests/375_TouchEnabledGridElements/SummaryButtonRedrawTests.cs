/*
 * Checks that changing the row-summary choice in the form's combo, and then a column caption,
 * makes the grid raise Invalidated at once. The form is shown and its messages pumped before the
 * controls are looked up by name. A counter hooked to Invalidated is reset to zero before each
 * change, so each assert sees only the redraws caused by that change.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace TouchEnabledGridElements.Tests
{
    // The headers' Σ buttons and captions are drawn again as soon as their setting changes, not at the next mouse move.
    public class SummaryButtonRedrawTests
    {
        [Fact]
        public void RowSummaryChoiceAndCaptionRedrawTheGridAtOnce()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                UltraComboEditor choice = (UltraComboEditor)form.Controls.Find("cmbEnableSummary", true).Single();
                int redraws = 0;
                grid.Invalidated += (s, e) => redraws++;

                // The combo index is cast from the AllowRowSummaries value, so this relies on the
                // combo listing its items in the enum's order.
                choice.SelectedIndex = (int)AllowRowSummaries.False;
                Assert.True(redraws > 0, "False: the grid is not redrawn");
                redraws = 0;
                choice.SelectedIndex = (int)AllowRowSummaries.True;
                Assert.True(redraws > 0, "True: the grid is not redrawn");
                redraws = 0;
                grid.DisplayLayout.Bands[0].Columns[0].Header.Caption = string.Empty;
                Assert.True(redraws > 0, "caption: the grid is not redrawn");
            }
            finally
            {
                form.Close();
            }
        }
    }
}
