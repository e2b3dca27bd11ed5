/*
 * Checks that, after load, the name column of the spreadsheet's first worksheet is in
 * current-culture order, where a lower-case name sorts among the other names of its letter instead
 * of after all capitals. Find searches depth-first and returns the first spreadsheet it meets, or
 * null if there is none.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Documents.Excel;
using Infragistics.Samples;
using Infragistics.Win.UltraWinSpreadsheet;
using Xunit;

namespace InfragisticsSamples197.Tests
{
    public class CaseSortTests
    {
        private static UltraSpreadsheet Find(Control parent)
        {
            return parent.Controls.OfType<UltraSpreadsheet>().FirstOrDefault() ?? parent.Controls.Cast<Control>().Select(Find).FirstOrDefault(s => s != null);
        }

        [Fact]
        public void Load_CaseSensitiveNameSort_IsAlphabetical()
        {
            var form = new SampleForm();
            try
            {
                form.Show();
                Worksheet sheet = Find(form).Workbook.Worksheets[0];
                // Range(3, 8) gives zero-based rows 3 through 10, the eight table rows under the
                // header; cell index 1 is column B.
                string[] names = Enumerable.Range(3, 8).Select(r => (string)sheet.Rows[r].Cells[1].Value).ToArray();
                Assert.Equal(names.OrderBy(n => n, StringComparer.CurrentCulture).ToArray(), names);
                Assert.True(Array.IndexOf(names, "daniel okafor") < Array.IndexOf(names, "Sofia Reyes"));
            }
            finally
            {
                form.Close();
            }
        }
    }
}
