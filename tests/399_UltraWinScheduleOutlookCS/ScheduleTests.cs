/*
 * Runs two checks on the main schedule form, each inside WithForm, which shows the form, pumps
 * messages, and then closes and disposes it. The first test adds an owner through its dialog,
 * switches to the work week through the toolbar's click handler, and probes the day view's columns
 * to see that dates are grouped within each owner. The second switches the navigator to the week
 * view, adds an appointment, finds it by scanning, then toggles the details box and expects that
 * point to hit no appointment.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Xunit;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    public class ScheduleTests
    {
        private static void WithForm(Action<frmMain> test)
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                Application.DoEvents();
                test(form);
            }
            finally
            {
                form.Close();
                form.Dispose();
            }
        }

        [Fact]
        public void SecondOwner_GroupsTheDayViewsDatesWithinEachOwner()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Get<UltraCalendarInfo>(form, "ultraCalendarInfo1");
                UltraDayView dayView = Get<UltraDayView>(form, "ultraDayView1");
                // The dialog answer must be registered before AddOwner runs, because the dialog
                // appears while that tool's handler is running.
                WhenShown<frmAddOwner>(dialog =>
                {
                    Find(dialog, "txtKey").Text = "jd";
                    ((Button)Find(dialog, "btnOK")).PerformClick();
                });
                UltraToolbarsManager manager = Get<UltraToolbarsManager>(form, "ultraToolbarsManager1");
                // The form's ToolClick handler is called with args built from the tool, which is
                // the same path TestSupport.ClickTool takes, and AddOwner comes first so that the
                // work week is laid out for two owners.
                Call(form, "ultraToolbarsManager1_ToolClick", manager, new ToolClickEventArgs(manager.Tools["AddOwner"]));
                Call(form, "ultraToolbarsManager1_ToolClick", manager, new ToolClickEventArgs(manager.Tools["WorkWeek"]));
                Assert.Equal(DayViewGroupingStyle.DateWithinOwner, dayView.GroupingStyle);

                // The work week's days of two or more owners: the first owner's days stand first, side by side.
                int columns = dayView.VisibleDays.Count * info.VisibleOwners.Count;
                // The column width leaves a 50-pixel time ruler on the left and a scrollbar on the
                // right. For example, a 1000-pixel view with a 17-pixel scrollbar, 5 days and 2
                // owners gives (1000 - 17 - 50) / 10 = 93.
                int width = (dayView.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 50) / columns;
                // The first probe is the middle of column one, and the second is one column width
                // to its right; under DateWithinOwner both belong to the same owner but to visible
                // days 0 and 1.
                Point first = new Point(50 + width / 2, dayView.ClientSize.Height / 2), second = new Point(first.X + width, first.Y);
                Assert.Same(dayView.OwnerFromPoint(first), dayView.OwnerFromPoint(second));
                Assert.Equal(dayView.VisibleDays[0].Date, dayView.DateTimeFromPoint(first).Value.Date);
                Assert.Equal(dayView.VisibleDays[1].Date, dayView.DateTimeFromPoint(second).Value.Date);
            });
        }

        [Fact]
        public void UntickingShowDetails_EmptiesTheWeekViewsDays()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Get<UltraCalendarInfo>(form, "ultraCalendarInfo1");
                UltraWeekView weekView = Get<UltraWeekView>(form, "ultraWeekView1");
                Control navigator = Get<Control>(form, "outlook2007Navigator1");
                ((Button)Find(navigator, "btnWeek")).PerformClick();
                Application.DoEvents();
                // The date comes from the first selected range, so the appointment is placed on a
                // date inside the current selection.
                DateTime day = weekView.CalendarInfo.SelectedDateRanges[0].StartDate.Date;
                Appointment appointment = info.Appointments.Add(day.AddHours(10), day.AddHours(11), "Visit");
                Point? at = null;
                // This is the same 8 by 4 pixel scan, but the at == null conditions stop both
                // loops at the first hit.
                for (int y = 0; y < weekView.ClientSize.Height && at == null; y += 4)
                    for (int x = 0; x < weekView.ClientSize.Width && at == null; x += 8)
                        if (weekView.GetAppointmentFromPoint(x, y) == appointment)
                            at = new Point(x, y);
                Assert.NotNull(at);

                CheckBox details = (CheckBox)Find(navigator, "chkDetails");
                // The box is flipped from whatever state it starts in, and afterwards the point
                // found earlier must have no appointment under it.
                details.Checked = !details.Checked;
                Assert.Null(weekView.GetAppointmentFromPoint(at.Value.X, at.Value.Y));
            });
        }
    }
}
