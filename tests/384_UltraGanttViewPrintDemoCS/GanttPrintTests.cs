/*
 * Checks the Gantt print document's line list with the expand-all-tasks option unchecked. Printing
 * is started by invoking PrintDocument's protected OnBeginPrint through reflection, and the
 * document's private lines field is read afterwards, so no printer or page output is involved. The
 * root task is printed expanded first, then collapsed.
 */
using System.Collections.Generic;
using System.Drawing.Printing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGanttView;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace UltraGanttViewPrintDemo_CS.Tests
{
    /// <summary>With "Expand all tasks" off, the print follows each task's Expanded state.</summary>
    public class GanttPrintTests
    {
        /// <summary>
        /// Covers both public and private instance members.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        [Fact]
        public void ExpandAllOff_PrintsTheChildrenOfExpandedTasksOnly()
        {
            var form = new frmGanttViewPrintDemo();
            try
            {
                form.Show();
                Application.DoEvents();
                var document = (UltraGanttViewPrintDocument)typeof(frmGanttViewPrintDemo).GetField("ultraGanttViewPrintDocument1", Instance).GetValue(form);
                // Single throws unless the calendar holds exactly one root task.
                var root = ((UltraCalendarInfo)typeof(frmGanttViewPrintDemo).GetField("ultraCalendarInfo1", Instance).GetValue(form)).Tasks.Single();
                ((UltraCheckEditor)typeof(frmGanttViewPrintDemo).GetField("chkExpandTasksonPrint", Instance).GetValue(form)).Checked = false;
                // Each call runs begin-print again, so the returned lines reflect the Expanded
                // state at that moment.
                System.Func<List<string>> print = () =>
                {
                    typeof(PrintDocument).GetMethod("OnBeginPrint", Instance).Invoke(document, new object[] { new PrintEventArgs() });
                    return (List<string>)typeof(UltraGanttViewPrintDocument).GetField("lines", Instance).GetValue(document);
                };

                // While the root is expanded, some line, once trimmed, starts with its first
                // child's name.
                Assert.Contains(print(), line => line.Trim().StartsWith(root.Tasks[0].Name));
                root.Expanded = false;
                // Collapsed, only the root's own line is printed.
                Assert.Single(print());
            }
            finally
            {
                // Closes the form even when an assertion fails.
                form.Close();
            }
        }
    }
}
