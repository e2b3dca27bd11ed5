using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Appointment_Grouping_CS;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace AppointmentGrouping.Tests
{
    // The day view settings that 005's wrapper forwards lay the view out at once.
    public class DayViewSettingsTests
    {
        static void Mouse(Control control, string handler, int x, int y)
        {
            typeof(Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { new MouseEventArgs(MouseButtons.Left, 1, x, y, 0) });
        }

        /// <summary>Shows on the form an 800x500 day view of owners A and B over three days; returns 005's wrapper on it.</summary>
        internal static UltraDayViewAppointmentGroupingProperties ShowDayView(Form form)
        {
            UltraCalendarInfo info = new UltraCalendarInfo();
            info.Owners.Add("a", "A");
            info.Owners.Add("b", "B");
            info.Owners.UnassignedOwner.Visible = false;
            info.SelectedDateRanges.Add(new DateTime(2026, 3, 2), new DateTime(2026, 3, 4));
            UltraDayView dayView = new UltraDayView { CalendarInfo = info, Dock = DockStyle.Fill };
            form.ClientSize = new Size(800, 500);
            form.Controls.Add(dayView);
            UltraDayViewAppointmentGroupingProperties properties = new UltraDayViewAppointmentGroupingProperties(dayView);
            form.Show();
            Application.DoEvents();
            return properties;
        }

        [Fact]
        public void SettingsSetThroughTheWrapper_ChangeTheDaysGroupsAndColumnsInView()
        {
            Form form = new Form();
            try
            {
                UltraDayViewAppointmentGroupingProperties properties = ShowDayView(form);
                UltraDayView dayView = (UltraDayView)form.Controls[0];
                Assert.Equal(6, properties.LogicalColumnCount);
                bool redrawn = false;
                dayView.Invalidated += (s, e) => redrawn = true;

                // One day of the three, each owner's column of it.
                properties.MaximumVisibleDays = 1;
                Assert.True(redrawn);
                Assert.Equal(2, properties.LogicalColumnCount);
                Assert.Equal(2, properties.InViewGroupCount);

                // One owner group in view keeps the owner heading over the day heading (the slots start below both).
                properties.PreferredInViewGroupCount = 1;
                Assert.Equal(1, properties.InViewGroupCount);
                Assert.Equal(40, Enumerable.Range(0, 100).First(y => dayView.DateTimeFromPoint(new Point(100, y)) != null));

                // With all three days and groups, columns no narrower than 300 pixels: two of the six show, both A's.
                properties.PreferredInViewGroupCount = 0;
                properties.MaximumVisibleDays = 0;
                properties.MinimumColumnWidth = 300;
                Application.DoEvents();
                Assert.Equal(1, properties.InViewGroupCount);
                Assert.Equal("a", dayView.OwnerFromPoint(new Point(dayView.ClientSize.Width - 30, 100)).Key);

                // Without it, dragging the first column's border in the headings to twice its width shows half of them.
                properties.MinimumColumnWidth = 0;
                Application.DoEvents();
                int width = Enumerable.Range(51, 400).First(x => dayView.DateTimeFromPoint(new Point(x, 100)).Value.Date != new DateTime(2026, 3, 2)) - 50;
                Mouse(dayView, "OnMouseDown", 50 + width - 1, 30);
                Mouse(dayView, "OnMouseMove", 50 + 2 * width - 1, 30);
                Mouse(dayView, "OnMouseUp", 50 + 2 * width - 1, 30);
                Assert.Equal(3, properties.PreferredInViewColumnCount);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
