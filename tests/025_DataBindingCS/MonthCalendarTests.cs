/*
 * Shows Form1 and records every region of the month calendar that is invalidated while a
 * non-recurring grid row is made active. It then checks that the row's start day becomes a one-day
 * selection and that the union of the redrawn regions is the whole client area.
 */
using System;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DataBinding_CS;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace DataBindingCS.Tests
{
    // The month calendar follows the selected day that activating a grid row sets in code.
    public class MonthCalendarTests : IDisposable
    {
        private readonly Form1 form = new Form1();

        public MonthCalendarTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Field<T>(string name)
        {
            return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        [Fact]
        public void ActivatingAnAppointmentRow_RedrawsTheMonthCalendarWithItsDaySelected()
        {
            UltraGrid grid = this.Field<UltraGrid>("AppointmentGrid");
            UltraMonthViewMulti calendar = this.Field<UltraMonthViewMulti>("ultraMonthViewMulti1");
            UltraGridRow row = grid.Rows.Cast<UltraGridRow>().First(r => r.Cells["Recurrence"].Value == DBNull.Value);
            // Union with the empty starting rectangle always takes in the point 0,0, which matches
            // ClientRectangle's origin, so only a redraw that covers the full client size makes
            // the two equal.
            Rectangle redrawn = Rectangle.Empty;
            calendar.Invalidated += (s, e) => redrawn = Rectangle.Union(redrawn, e.InvalidRect);
            grid.ActiveRow = row;

            DateTime day = ((DateTime)row.Cells["StartDateTime"].Value).Date;
            Assert.Contains(calendar.CalendarInfo.SelectedDateRanges, r => r.StartDate == day && r.EndDate == day);
            Assert.Equal(calendar.ClientRectangle, redrawn);
        }
    }
}
