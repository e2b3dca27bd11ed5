/*
 * Answers a modal summary dialog, opened by pressing a column header's right end, by starting a
 * timer before the press. The press blocks in the dialog's modal loop. The timer's ticks still
 * arrive there, and the tick handler fills in the dialog and presses OK. The test picks True and
 * lists the dialog's check boxes for the Memory column. It then picks SingleSummary, ticks three
 * types on Price, and checks that the band keeps only Sum for Price.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace TouchEnabledGridElements.Tests
{
    // The Row Summaries combo's choice decides the summary dialog: True lists every type on the text column Memory;
    // SingleSummary keeps only the last type picked on Price.
    public class RowSummaryChoicesTests
    {
        // Presses the column's summary button; while the dialog is open, answers it with the given step, then OK.
        private static void UseSummaryDialog(UltraGrid grid, UltraGridColumn column, Action<Form> answer)
        {
            Rectangle header = column.Header.GetUIElement().Rect;
            // WinForms timer ticks are delivered on the UI thread by whatever message loop is
            // running, including the dialog's modal one. The 100 ms interval lets the dialog
            // appear first.
            Timer closer = new Timer { Interval = 100 };
            closer.Tick += (s, e) =>
            {
                // ToList copies the open forms first, because pressing OK closes the dialog, which
                // would change the collection during the loop. The timer stops before answering so
                // that a later tick cannot answer again.
                foreach (Form dialog in Application.OpenForms.Cast<Form>().Where(f => f.Modal).ToList())
                {
                    closer.Stop();
                    answer(dialog);
                    dialog.Controls.OfType<Button>().Single(b => b.Text == "OK").PerformClick();
                }
            };
            closer.Start();
            try
            {
                // This returns only after the dialog closes, because the press runs the modal
                // loop. If no modal dialog opens, the call returns and the timer is disposed
                // without answering.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.Right - 8, header.Y + header.Height / 2, 0) });
            }
            finally
            {
                // Disposing stops the timer, so no tick can reach a later test.
                closer.Dispose();
            }
        }

        [Fact]
        public void TrueListsEveryTypeOnText_SingleSummaryKeepsTheLastPick()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                UltraComboEditor choice = (UltraComboEditor)form.Controls.Find("cmbEnableSummary", true).Single();
                UltraGridBand band = grid.DisplayLayout.Bands[0];

                // The enum value serves as the combo index, matching how the form maps its
                // choices.
                choice.SelectedIndex = (int)AllowRowSummaries.True;
                List<string> listed = null;
                UseSummaryDialog(grid, band.Columns["Memory"], dialog => listed = dialog.Controls.OfType<CheckBox>().Select(c => c.Text).ToList());
                Assert.Contains("Sum", listed);
                Assert.Contains("Average", listed);

                choice.SelectedIndex = (int)AllowRowSummaries.SingleSummary;
                UseSummaryDialog(grid, band.Columns["Price"], dialog =>
                {
                    // Average, Maximum and then Sum are ticked in that order. Under SingleSummary,
                    // only the last pick, Sum, is expected to remain on Price.
                    foreach (string type in new[] { "Average", "Maximum", "Sum" })
                        dialog.Controls.OfType<CheckBox>().Single(c => c.Text == type).Checked = true;
                });
                Assert.Equal(new[] { SummaryType.Sum }, band.Summaries.Cast<SummarySettings>().Where(s => s.SourceColumn.Key == "Price").Select(s => s.SummaryType).ToArray());
            }
            finally
            {
                form.Close();
            }
        }
    }
}
