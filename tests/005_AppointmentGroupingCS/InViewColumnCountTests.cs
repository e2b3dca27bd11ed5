/*
 * Checks the wrapper's InViewColumnCount against the shared day-view setup. Two owners over three
 * days show all six columns at 800 pixels, and a 300-pixel minimum column width leaves room for
 * only two.
 */
using System.Windows.Forms;
using Appointment_Grouping_CS;
using Xunit;

namespace AppointmentGrouping.Tests
{
    // The wrapper's InViewColumnCount counts the day view's columns in view.
    public class InViewColumnCountTests
    {
        [Fact]
        public void InViewColumnCount_FollowsTheColumnsShown()
        {
            Form form = new Form();
            try
            {
                // The shared helper shows the form with the day view and returns the wrapper over
                // it.
                UltraDayViewAppointmentGroupingProperties properties = DayViewSettingsTests.ShowDayView(form);
                Assert.Equal(6, properties.InViewColumnCount);
                properties.MinimumColumnWidth = 300;
                // At most two 300-pixel columns fit across the 800-pixel-wide view, so the count
                // drops from six to two.
                Assert.Equal(2, properties.InViewColumnCount);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
