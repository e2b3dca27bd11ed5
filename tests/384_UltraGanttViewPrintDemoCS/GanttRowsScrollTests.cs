using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGanttView;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace UltraGanttViewPrintDemo_CS.Tests
{
    /// <summary>The Gantt view's rows that don't fit scroll (grid and chart together) by the wheel, so the last task can be reached.</summary>
    public class GanttRowsScrollTests
    {
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        /// <summary>Double-clicks the task name cell at y as a user does and returns the task name its editor shows (null where none opens)
        /// and the editor's bounds, then ends the edit.</summary>
        private static string EditNameAt(UltraGanttView view, int y, out Rectangle bounds)
        {
            typeof(Control).GetMethod("OnMouseDoubleClick", Instance).Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 2, 100, y, 0) });
            TextBox editor = view.Controls.OfType<TextBox>().SingleOrDefault();
            bounds = editor == null ? Rectangle.Empty : editor.Bounds;
            string name = editor == null ? null : editor.Text;
            typeof(Control).GetMethod("OnMouseDown", Instance).Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 100, 1, 0) });
            return name;
        }

        [Fact]
        public void Wheel_ScrollsTheRowsSoTheLastTaskShows()
        {
            var form = new frmGanttViewPrintDemo();
            try
            {
                form.Show();
                Application.DoEvents();
                var view = (UltraGanttView)typeof(frmGanttViewPrintDemo).GetField("ultraGanttView1", Instance).GetValue(form);
                var calendar = (UltraCalendarInfo)typeof(frmGanttViewPrintDemo).GetField("ultraCalendarInfo1", Instance).GetValue(form);
                List<string> names = new List<string>();
                Action<IEnumerable<Task>> add = null;
                add = tasks => { foreach (Task task in tasks) { names.Add(task.Name); add(task.Tasks); } };
                add(calendar.Tasks);
                Assert.Equal(56, names.Count);
                view.Refresh();

                // Ten notches down, then the first row under the header and the last task's row below it.
                typeof(Control).GetMethod("OnMouseWheel", Instance).Invoke(view, new object[] { new MouseEventArgs(MouseButtons.None, 0, 600, 300, -1200) });
                view.Refresh();
                string first = null;
                Rectangle row = Rectangle.Empty;
                for (int y = 0; first == null && y < view.Height; y += 2)
                    first = EditNameAt(view, y, out row);
                Assert.NotEqual(names[0], first);
                int lastTop = row.Top + (names.Count - 1 - names.IndexOf(first)) * row.Height;
                Assert.True(lastTop + row.Height <= view.ClientSize.Height - SystemInformation.HorizontalScrollBarHeight);
                Assert.Equal("Child Task 5.3.2", EditNameAt(view, lastTop + row.Height / 2, out row));
            }
            finally
            {
                form.Close();
            }
        }
    }
}
