/*
 * Drives Form1 as shown on screen, reading its private controls by reflection and scrolling the
 * month calendar by invoking its protected mouse-wheel handler. A grid row with no recurrence is
 * then made active, and the test checks that the calendar both shows that row's start day and
 * selects it. The constructor shows the form and pumps messages before each test, and Dispose
 * closes it.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DataBinding_CS;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace DataBindingCS.Tests
{
    // With the month calendar scrolled away, activating a grid row scrolls the calendar to the row's day.
    public class MonthCalendarFollowsTests : IDisposable
    {
        private readonly Form1 form = new Form1();

        public MonthCalendarFollowsTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        /// <summary>
        /// Reads a private instance field of Form1 by name; a wrong name makes GetField return
        /// null, so the GetValue call throws.
        /// </summary>
        private T Field<T>(string name)
        {
            return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        /// <summary>
        /// Gives the first visible month as the first day of that month, so it can be compared
        /// directly with the month built from the row's date.
        /// </summary>
        private static DateTime FirstShown(UltraMonthViewMulti calendar)
        {
            Month month = calendar.VisibleMonths[0].Month;
            return new DateTime(month.Year.YearNumber, month.MonthNumber, 1);
        }

        [Fact]
        public void ActivatingARowOfAMonthScrolledAway_ScrollsTheCalendarToItsDay()
        {
            UltraGrid grid = this.Field<UltraGrid>("AppointmentGrid");
            UltraMonthViewMulti calendar = this.Field<UltraMonthViewMulti>("ultraMonthViewMulti1");
            // Takes the first row whose Recurrence cell is DBNull; First throws if every row has a
            // recurrence.
            UltraGridRow row = grid.Rows.Cast<UltraGridRow>().First(r => r.Cells["Recurrence"].Value == DBNull.Value);
            DateTime day = ((DateTime)row.Cells["StartDateTime"].Value).Date;
            DateTime month = new DateTime(day.Year, day.Month, 1);

            // The wheel scrolls the calendar on until its first month is two after the row's.
            MethodInfo wheel = typeof(Control).GetMethod("OnMouseWheel", BindingFlags.Instance | BindingFlags.NonPublic);
            // Each notch is -120 while the calendar's first month is before the target and 120
            // once it is past it, so the loop steps toward the target from either side. For
            // example, a row in March stops with May shown first.
            while (FirstShown(calendar) != month.AddMonths(2))
                wheel.Invoke(calendar, new object[] { new MouseEventArgs(MouseButtons.None, 0, 5, 5, FirstShown(calendar) < month.AddMonths(2) ? -120 : 120) });
            grid.ActiveRow = row;

            Assert.Contains(calendar.VisibleMonths, m => m.Month.Year.YearNumber == day.Year && m.Month.MonthNumber == day.Month);
            Assert.Contains(calendar.CalendarInfo.SelectedDateRanges, r => r.StartDate == day && r.EndDate == day);
        }
    }
}
