/*
 * Checks that the previewed page lays cells out under their captions. The preview is opened and
 * its page captured on the dialog's first idle tick, and the caption rule is found as the first
 * mostly dark pixel row. RunStarts then finds the left edges of the captions above the rule and of
 * the inked columns below it. Seven captions are expected, and each caption must start within one
 * pixel of some column start.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.Printing;
using Xunit;

namespace PrintPreview.Tests
{
    public class PrintColumnsTests
    {
        // The x where each run of inked columns of the strip starts (runs gap apart at least join).
        static List<int> RunStarts(Bitmap page, int top, int bottom, int gap)
        {
            List<int> starts = new List<int>();
            int last = -gap - 1;
            for (int x = 0; x < page.Width; x++)
                for (int y = top; y < bottom; y++)
                    if (page.GetPixel(x, y).GetBrightness() < 0.5f)
                    {
                        if (x - last > gap)
                            starts.Add(x);
                        last = x;
                        break;
                    }
            return starts;
        }

        [Fact]
        public void PreviewedPage_PrintsTheCellsInColumnsUnderTheCaptions()
        {
            var form = new global::PrintPreview.PrintPreview();
            try
            {
                form.Show();
                Application.DoEvents();
                var dialog = (UltraPrintPreviewDialog)form.GetType().GetField("ultraPrintPreviewDialog1", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
                Bitmap page = null;
                EventHandler close = null;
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
                // The rule under the captions: a dark line across the columns.
                int rule = Enumerable.Range(0, page.Height).First(y => Enumerable.Range(0, page.Width).Count(x => page.GetPixel(x, y).GetBrightness() < 0.5f) > page.Width / 2);
                // Twelve pixel rows above the rule with a gap of 6 join the letters of a caption
                // into one run, so each caption yields one start.
                List<int> captions = RunStarts(page, rule - 12, rule, 6);
                // Below the rule a gap of 1 splits runs at any blank column, so the left edge of
                // each column's text shows up among the starts; 200 rows take in several rows of
                // cells.
                List<int> columns = RunStarts(page, rule + 2, rule + 200, 1);
                Assert.Equal(7, captions.Count);
                Assert.All(captions, x => Assert.Contains(columns, c => Math.Abs(c - x) <= 1));
            }
            finally
            {
                form.Close();
            }
        }
    }
}
