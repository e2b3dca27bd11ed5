/*
 * Checks the day view's horizontal scrolling over owner columns. The day view is read from Form1's
 * private field, and the one visible HScrollBar among its child controls must page by 6 and step
 * by 1. The test then takes the owner under a point in the second column and moves the bar one
 * step, after which that owner must appear at the matching point in the first column.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DataBinding_CS;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace DataBindingCS.Tests
{
    public class ColumnScrollingTests : IDisposable
    {
        private readonly Form1 form = new Form1();

        public ColumnScrollingTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        [Fact]
        public void SmoothAndScroll_ShowsSixColumnsAndItsBarMovesThemAColumnAtATime()
        {
            UltraDayView view = (UltraDayView)typeof(Form1).GetField("ultraDayView1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
            view.Refresh();
            HScrollBar bar = view.Controls.OfType<HScrollBar>().Single(b => b.Visible);
            Assert.Equal(6, bar.LargeChange);
            Assert.Equal(1, bar.SmallChange);

            // The column width comes from the client width, less the vertical scroll bar and 50
            // pixels, split six ways. With a client width of 650 and a 17-pixel bar: (650 − 17 −
            // 50) / 6 = 97, so first.X = 98 and second.X = 195.
            int width = (view.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 50) / 6;
            Point first = new Point(50 + width / 2, view.ClientSize.Height / 2), second = new Point(first.X + width, first.Y);
            Owner next = view.OwnerFromPoint(second);
            // One small change must shift the columns left by exactly one owner.
            bar.Value += bar.SmallChange;
            Assert.Same(next, view.OwnerFromPoint(first));
        }
    }
}
