/*
 * Checks two sizing modes of the timeline view by hit-testing it rather than reading its
 * properties. Column width is measured as the distance from x = 100 to the first x whose
 * DateTimeFromPoint differs. Row bottoms are found by scanning down the owner header column. A
 * border drag is simulated by invoking Control's protected mouse handlers through reflection, and
 * the rows are measured again.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace TouchEnabledTimeline.Tests
{
    public class SizingTests : IDisposable
    {
        /// <summary>
        /// xUnit builds a new instance for each test, so every test gets its own shown form, which
        /// Dispose closes.
        /// </summary>
        private readonly TouchEnabledTimeline form = new TouchEnabledTimeline();

        public SizingTests()
        {
            this.form.Show();
            // Lets the shown form load and lay out before any hit test.
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private static void Mouse(Control view, string on, MouseButtons button, int x, int y)
        {
            // Looks up the protected handler named by on and calls it with a single-click
            // MouseEventArgs at (x, y).
            typeof(Control).GetMethod(on, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(view, new object[] { new MouseEventArgs(button, 1, x, y, 0) });
        }

        [Fact]
        public void ScaledColumnsFillTheWidth_AndADraggedRowBorderSizesThatRowAlone()
        {
            UltraTimelineView view = (UltraTimelineView)typeof(TouchEnabledTimeline).GetField("ultraTimelineView1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
            // ScaleToFillEqualSizing: equal columns, as many whole ones as fill the width beside the 100 pixel owner headers.
            DateTime start = view.DateTimeFromPoint(new Point(100, 100)).Value;
            // If the time first changes at x = 220, the column width is 220 - 100 = 120.
            int width = Enumerable.Range(100, view.ClientSize.Width).First(x => view.DateTimeFromPoint(new Point(x, 100)) != start) - 100;
            int area = view.ClientSize.Width - 100;
            // A remainder smaller than the column count: for a 1000 pixel area and 125 pixel
            // columns, 0 < 8.
            Assert.True(area % width < area / width, width + " of " + area);

            // VariableHeight: Owner 1's bottom border, dragged 40 pixels down in the owner headers, makes its row alone higher.
            Func<string, int> bottom = name => Enumerable.Range(0, 2000).First(y => view.OwnerFromPoint(new Point(10, y)) != null && view.OwnerFromPoint(new Point(10, y)).Name == name && view.OwnerFromPoint(new Point(10, y + 1)).Name != name) + 1;
            // bottom returns one past the last y of the named owner's row, scanning y from 0 to
            // 1999; First throws if no such y is found.
            int first = bottom("Owner 1"), second = bottom("Owner 2");
            // Press on the border pixel, move 40 pixels down with the left button held, and
            // release there.
            Mouse(view, "OnMouseDown", MouseButtons.Left, 10, first);
            Mouse(view, "OnMouseMove", MouseButtons.Left, 10, first + 40);
            Mouse(view, "OnMouseUp", MouseButtons.Left, 10, first + 40);
            Assert.Equal(first + 40, bottom("Owner 1"));
            // An unchanged gap between the two bottoms means Owner 2's row only moved down and
            // kept its height.
            Assert.Equal(second - first, bottom("Owner 2") - bottom("Owner 1"));
        }
    }
}
