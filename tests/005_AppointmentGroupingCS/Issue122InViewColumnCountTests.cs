using System.Windows.Forms;
using Appointment_Grouping_CS;
using Xunit;

namespace AppointmentGrouping.Tests
{
    // Issue 122, item 3: the wrapper's InViewColumnCount counts the day view's columns in view.
    public class Issue122InViewColumnCountTests
    {
        [Fact]
        public void InViewColumnCount_FollowsTheColumnsShown()
        {
            Form form = new Form();
            try
            {
                UltraDayViewAppointmentGroupingProperties properties = Issue117DayViewSettingsTests.ShowDayView(form);
                Assert.Equal(6, properties.InViewColumnCount);
                properties.MinimumColumnWidth = 300;
                Assert.Equal(2, properties.InViewColumnCount);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
