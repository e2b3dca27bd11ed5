/*
 * Shows the sample form in a temporary working directory of its own, finds the spreadsheet control
 * it hosts and checks two sizes on the first worksheet of the workbook it shows. The constructor
 * moves the process's current directory there and Dispose moves it back and deletes it, so the
 * file the form writes lands in that directory and goes with it.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Documents.Excel;
using Infragistics.Samples;
using Infragistics.Win.UltraWinSpreadsheet;
using Xunit;

namespace InfragisticsSamples263.Tests
{
    public class CellSizeTests : IDisposable
    {
        /// <summary>
        /// The GUID suffix gives each test instance its own directory, so repeated or parallel runs
        /// don't share files.
        /// </summary>
        private readonly string directory = Path.Combine(Path.GetTempPath(), "263_87_" + Guid.NewGuid().ToString("N"));
        /// <summary>
        /// Read at construction, before the constructor changes the current directory, so Dispose
        /// can restore it.
        /// </summary>
        private readonly string previousDirectory = Environment.CurrentDirectory;

        public CellSizeTests()
        {
            Directory.CreateDirectory(this.directory);
            Environment.CurrentDirectory = this.directory;
        }

        public void Dispose()
        {
            // Restored before the delete, since Windows won't remove a directory that is still the
            // process's current one.
            Environment.CurrentDirectory = this.previousDirectory;
            Directory.Delete(this.directory, true);
        }

        // The workbook read back from the file keeps the default column width (to within the file's rounding) and row 2's height that the sample sets.
        [Fact]
        public void LoadedWorkbook_KeepsTheColumnWidthAndRowHeightTheSampleSets()
        {
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                Application.DoEvents();
                // Find searches all descendants and Single fails unless exactly one PanelCenter
                // exists. Its children, and their own children, are then flattened one level, and
                // the one UltraSpreadsheet among them is taken.
                UltraSpreadsheet spreadsheet = (UltraSpreadsheet)form.Controls.Find("PanelCenter", true).Single().Controls.Cast<Control>()
                    .SelectMany(c => c.Controls.Cast<Control>().Concat(new[] { c })).OfType<UltraSpreadsheet>().Single();
                Worksheet sheet = spreadsheet.Workbook.Worksheets[0];
                Assert.InRange(sheet.DefaultColumnWidth, 6900, 7100);
                // Rows is zero-based, so Rows[1] is row 2: 3000 twentieths of a point, 150 points.
                Assert.Equal(3000, sheet.Rows[1].Height);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
