/*
 * Clicks a day in the calendar pane's month navigator and checks, by reading a pixel, that the day
 * is drawn in the system highlight colour. The day's rectangle comes from the navigator's UI
 * element tree, which VerifyChildElements builds first. Mouse down and mouse up are sent through
 * Call.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.MonthViewMulti;
using Xunit;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    public class DayAppearanceTests
    {
        [Fact]
        public void ADayClickedInTheNavigator_IsShownHighlighted()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraMonthViewMulti navigator = Get<UltraMonthViewMulti>(Get<OutlookCalendarPane>(form, "calendarPane1"), "ultraMonthViewMulti1");
                navigator.UIElement.VerifyChildElements();
                // Going a week forward before the 15th and a week back from the 15th on keeps the
                // date in the current month. For example, the 10th gives the 17th and the 20th
                // gives the 13th.
                DateTime date = DateTime.Today.AddDays(DateTime.Today.Day < 15 ? 7 : -7);
                // Trailing days belong to neighbouring months. Leaving them out must leave exactly
                // one element for the date, or Single throws.
                Rectangle day = navigator.UIElement.ChildElements[0].ChildElements.OfType<WeekUIElement>().SelectMany(w => w.ChildElements.OfType<DayUIElement>()).Single(d => d.Date == date && !d.IsTrailingDay).Rect;
                MouseEventArgs click = new MouseEventArgs(MouseButtons.Left, 1, day.X + day.Width / 2, day.Y + day.Height / 2, 0);
                Call(navigator, "OnMouseDown", click);
                Call(navigator, "OnMouseUp", click);

                using (Bitmap bitmap = new Bitmap(navigator.Width, navigator.Height))
                {
                    navigator.DrawToBitmap(bitmap, new Rectangle(Point.Empty, navigator.Size));
                    // The pixel is taken one pixel in from the day's top-left corner.
                    Assert.Equal(SystemColors.Highlight.ToArgb(), bitmap.GetPixel(day.X + 1, day.Y + 1).ToArgb());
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
