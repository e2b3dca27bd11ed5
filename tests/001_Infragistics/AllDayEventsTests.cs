/*
 * Checks the AllDayEvents form through its controls: each test gets a fresh form, shown by the
 * constructor and closed by Dispose, finds a control by name anywhere in the form, and asserts
 * what the load, the scrolling combo and the height editor leave on the day view.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

// The forms of both test classes must not be made on two threads at once (WinForms and GDI+ are not thread-safe).
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace AllDayEvents.Tests
{
    public class AllDayEventsTests : IDisposable
    {
        private readonly AllDayEvents form = new AllDayEvents();

        public AllDayEventsTests()
        {
            this.form.Show();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        /// <summary>
        /// Searches child controls at every depth; Single throws when the name matches no control
        /// or more than one, so a renamed control fails the test here.
        /// </summary>
        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void Load_AddsFifteenAllDayEventsForEachOfTheTwoCalendars()
        {
            UltraCalendarInfo calendar = this.Find<UltraDayView>("ultraDayView1").CalendarInfo;

            Assert.Equal(30, calendar.Appointments.Count);
            // Each event spans all of today, from midnight to one second before the next midnight.
            Assert.All(calendar.Appointments, a => Assert.True(a.AllDayEvent && a.StartDateTime == DateTime.Today && a.EndDateTime == DateTime.Today.AddDays(1).AddSeconds(-1)));
            Assert.Equal(new[] { "My Calendar", "Second Calendar" }, calendar.Appointments.Select(a => a.Owner.Name).Distinct());
            // Fifteen per calendar makes 30, and the last one added belongs to the second
            // calendar.
            Assert.Equal("All day event: 15 - Second Calendar", calendar.Appointments.Last().Subject);
        }

        [Fact]
        public void ScrollingCombo_SetsTheAllDayEventAreaScrolling()
        {
            UltraDayView dayView = this.Find<UltraDayView>("ultraDayView1");

            this.Find<UltraComboEditor>("cmbScrolling").SelectedIndex = 2;

            Assert.Equal(AllDayEventAreaScrolling.ScrollBars, dayView.AllDayEventAreaScrolling);
        }

        [Fact]
        public void PreferredMaxHeight_SetsTheAreaHeight()
        {
            this.Find<UltraNumericEditor>("numPreferredMaxHeight").Value = 60;

            Assert.Equal(60, this.Find<UltraDayView>("ultraDayView1").AllDayEventAreaPreferredMaxHeight);
        }
    }
}
