using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    public class DayHeaderTests
    {
        // A red DayHeaderAppearance back colour (as the Color dialog's property grid sets it) fills the day view's day headers too.
        [Fact]
        public void ARedDayHeaderBackColor_FillsTheDayViewsDayHeaders()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraDayView dayView = Get<UltraDayView>(form, "ultraDayView1");
                Get<UltraCalendarLook>(form, "ultraCalendarLook1").DayHeaderAppearance.BackColor = Color.Red;
                dayView.CalendarInfo.SelectedDateRanges.Clear();
                Application.DoEvents();

                using (Bitmap bitmap = new Bitmap(dayView.Width, dayView.Height))
                {
                    dayView.DrawToBitmap(bitmap, new Rectangle(Point.Empty, dayView.Size));
                    // The first day's heading, right of the time column, near its top edge.
                    Assert.Equal(Color.Red.ToArgb(), bitmap.GetPixel(dayView.Width / 2, 3).ToArgb());
                }
            }
            finally
            {
                form.Close();
                form.Dispose();
            }
        }
    }
}
