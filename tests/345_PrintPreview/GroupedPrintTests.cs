/*
 * Checks the printed preview of a grid grouped by Make. The test groups the grid, expands the
 * first group and counts that group's child rows. It then opens the preview through the form's
 * button and copies the rendered page on the first idle tick while the dialog is shown. Finally it
 * counts the separate lines of ink under the caption rule, expecting one for each group row and
 * one for each row of the expanded group.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.Printing;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace PrintPreview.Tests
{
    public class GroupedPrintTests
    {
        [Fact]
        public void GroupedByMake_PreviewPrintsTheGroupRowsAndTheExpandedGroupsRows()
        {
            var form = new global::PrintPreview.PrintPreview();
            try
            {
                form.Show();
                Application.DoEvents();
                var grid = (UltraGrid)form.GetType().GetField("ultraGrid1", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
                // The following assert checks that this sort on Make turned the top-level rows
                // into group rows; DoEvents gives the grid a chance to rebuild before they are
                // read.
                grid.DisplayLayout.Bands[0].SortedColumns.Add("Make", false, true);
                Application.DoEvents();
                Assert.True(grid.Rows[0].IsGroupByRow);
                grid.Rows[0].Expanded = true;
                // groups is read after grouping, so it counts group rows rather than cars; the
                // loop walks the first group's children from the first child through each next
                // sibling.
                int groups = grid.Rows.Count, firstGroupRows = 0;
                for (UltraGridRow row = grid.Rows[0].GetChild(ChildRow.First); row != null; row = row.GetSibling(SiblingRow.Next))
                    firstGroupRows++;
                // More than one child row is needed so the expanded group adds several distinct
                // lines to the count below.
                Assert.True(firstGroupRows > 1);
                var dialog = (UltraPrintPreviewDialog)form.GetType().GetField("ultraPrintPreviewDialog1", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
                Bitmap page = null;
                EventHandler close = null;
                // The dialog is modal, so PerformClick returns only after it closes. This handler
                // runs on the dialog's message loop, unhooks itself once the dialog is visible so
                // it acts once, copies the page picture into a new Bitmap for GetPixel, and closes
                // the dialog.
                close = (s, e) =>
                {
                    if (!dialog.Visible)
                        return;
                    Application.Idle -= close;
                    page = new Bitmap(dialog.Controls.OfType<Panel>().Single().Controls.OfType<PictureBox>().Single().Image);
                    dialog.Close();
                };
                Application.Idle += close;
                ((UltraButton)form.GetType().GetField("btnPreview", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form)).PerformClick();
                // Under the rule below the captions: a line of ink for each group row and each row of the expanded group.
                Func<int, bool> inked = y => Enumerable.Range(0, page.Width).Any(x => page.GetPixel(x, y).GetBrightness() < 0.5f);
                // The rule is the first pixel row with more than half its pixels dark; on a 600 px
                // wide page that means more than 300 dark pixels.
                int rule = Enumerable.Range(0, page.Height).First(y => Enumerable.Range(0, page.Width).Count(x => page.GetPixel(x, y).GetBrightness() < 0.5f) > page.Width / 2);
                // A line starts where an inked row follows an uninked one; scanning from two rows
                // below the rule keeps the rule itself out of the count.
                int lines = Enumerable.Range(rule + 2, page.Height - rule - 2).Count(y => inked(y) && !inked(y - 1));
                Assert.Equal(groups + firstGroupRows, lines);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
