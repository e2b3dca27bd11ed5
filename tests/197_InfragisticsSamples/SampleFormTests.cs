/*
 * Drives the spreadsheet sort sample. Run shows the form, finds the one spreadsheet anywhere in
 * its tree, hands the test that spreadsheet's first worksheet, and closes the form in finally.
 * Column reads one column of the eight table rows. Drawn renders the spreadsheet to a bitmap and
 * keeps every second pixel in each direction as a string, so two calls show whether the visible
 * content changed.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Documents.Excel;
using Infragistics.Samples;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSpreadsheet;
using Xunit;

namespace InfragisticsSamples197.Tests
{
    public class SampleFormTests
    {
        private static void Run(Action<SampleForm, Worksheet> check)
        {
            var form = new SampleForm();
            try
            {
                form.Show();
                var spreadsheet = All(form).OfType<UltraSpreadsheet>().Single();
                check(form, spreadsheet.Workbook.Worksheets[0]);
            }
            finally
            {
                form.Close();
            }
        }

        /// <summary>
        /// Each control is yielded before its descendants. Because the recursion is lazy, Single
        /// over it walks the whole tree to prove there is exactly one match.
        /// </summary>
        private static IEnumerable<Control> All(Control parent)
        {
            foreach (Control child in parent.Controls)
            {
                yield return child;
                foreach (Control grandChild in All(child))
                    yield return grandChild;
            }
        }

        // The values of a column (B is 1) of the table's rows 4 to 11.
        private static object[] Column(Worksheet sheet, int column)
        {
            // Values come back as raw cell objects, strings or numbers, so callers convert them as
            // needed.
            return Enumerable.Range(3, 8).Select(r => sheet.Rows[r].Cells[column].Value).ToArray();
        }

        // The spreadsheet's drawing, a pixel in every few.
        private static string Drawn(SampleForm form)
        {
            var spreadsheet = All(form).OfType<UltraSpreadsheet>().Single();
            // The bitmap is the control's own size, and DrawToBitmap fills it from the origin, so
            // two drawings of an unchanged control give the same string.
            using (var bitmap = new System.Drawing.Bitmap(spreadsheet.Width, spreadsheet.Height))
            {
                spreadsheet.DrawToBitmap(bitmap, new System.Drawing.Rectangle(System.Drawing.Point.Empty, bitmap.Size));
                var pixels = new System.Text.StringBuilder();
                // Stepping by 2 on both axes keeps about a quarter of the pixels. For example, a
                // 400 by 300 control gives 200 × 150 = 30,000 ARGB values, and moved rows still
                // change many of them.
                for (int y = 0; y < bitmap.Height; y += 2)
                    for (int x = 0; x < bitmap.Width; x += 2)
                        pixels.Append(bitmap.GetPixel(x, y).ToArgb());
                return pixels.ToString();
            }
        }

        [Fact]
        public void Load_SortsTheTableByName_CaseSensitively()
        {
            Run((form, sheet) =>
            {
                object[] names = Column(sheet, 1);
                // A case-sensitive sort is still alphabetical: "daniel okafor" stays among the d's.
                Assert.Equal("Anna Kowalski", names[0]);
                Assert.Equal("Sofia Reyes", names[7]);
                // Zero-based row 2 is the header row, so the sorted data begins directly below it
                // and the header itself stays in place.
                Assert.Equal("Name", sheet.Rows[2].Cells[1].Value);
            });
        }

        [Fact]
        public void PickingAColumn_SortsTheRowsByIt()
        {
            Run((form, sheet) =>
            {
                var combo = (UltraComboEditor)form.Controls.Find("cboSortColumn", true).Single();
                // The drawing is captured before the sort change, so the comparison below shows
                // the change reached the screen and not only the cells.
                string before = Drawn(form);
                // Index 4 in the combo must pick the salary column, which is read below as
                // zero-based cell 5, column F.
                combo.SelectedIndex = 4;
                // The spreadsheet shows the moved rows.
                Assert.NotEqual(before, Drawn(form));
                double[] salaries = Column(sheet, 5).Select(Convert.ToDouble).ToArray();
                Assert.Equal(salaries.OrderBy(s => s).ToArray(), salaries);
                // Whole rows move: the lowest salary is James Whitfield's.
                Assert.Equal("James Whitfield", sheet.Rows[3].Cells[1].Value);
                // Exactly one sort condition remains, so picking a column replaces the load-time
                // name sort instead of adding to it.
                Assert.Equal(1, sheet.SortSettings.SortConditions.Count);
            });
        }
    }
}
