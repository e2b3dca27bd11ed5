using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGanttView;
using Xunit;

namespace UltraGanttViewPrintDemo_CS.Tests
{
    /// <summary>"[Total Pages]" in the legend's text prints the number of pages.</summary>
    public class TotalPagesTests
    {
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        /// <summary>Prints the document and returns each page's legend line (below the tasks, above the bottom margin) as pixels.</summary>
        private static List<int[]> PrintLegends(UltraGanttViewPrintDocument document)
        {
            List<int[]> legends = new List<int[]>();
            GanttViewPrintDemoTests.PrintPages(document, page => legends.Add(Enumerable.Range(970, 30).SelectMany(y => Enumerable.Range(100, 650).Select(x => page.GetPixel(x, y).ToArgb())).ToArray()));
            return legends;
        }

        [Fact]
        public void TotalPagesInTheCenterText_PrintsWhatPageNumberPrintsOnTheLastPage()
        {
            var form = new frmGanttViewPrintDemo();
            try
            {
                form.Show();
                Application.DoEvents();
                var document = (UltraGanttViewPrintDocument)typeof(frmGanttViewPrintDemo).GetField("ultraGanttViewPrintDocument1", Instance).GetValue(form);
                var center = (UltraComboEditor)typeof(frmGanttViewPrintDemo).GetField("cmbTextCenter", Instance).GetValue(form);
                center.SelectedIndex = 4; // [Total Pages]
                List<int[]> total = PrintLegends(document);
                center.SelectedIndex = 2; // [Page #]
                List<int[]> number = PrintLegends(document);

                // Two pages: "2" on both with [Total Pages]; [Page #] prints "1" on the first and "2" on the last.
                Assert.Equal(2, total.Count);
                Assert.Equal(number[1], total[1]);
                Assert.Equal(total[1], total[0]);
                Assert.NotEqual(number[0], total[0]);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
