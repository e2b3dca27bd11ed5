/*
 * Drives the main schedule form through its private fields and handlers to check how a second
 * owner is handled. WithSecondOwner shows the form and adds an owner keyed "jd" by answering the
 * add-owner dialog from the idle loop, then hands the form and its calendar info to the test. The
 * first test switches to the week view, clicks inside jd's part, adds a note, and checks that the
 * note belongs to jd and is drawn there. The second switches to the month view, unticks jd, and
 * checks that jd's appointment no longer hit-tests while the first owner's still does.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    /// <summary>A click in an owner's part of the week view makes it the active owner; merged views leave out hidden owners.</summary>
    public class OwnersTests
    {
        /// <summary>
        /// The dialog answer is registered before AddOwner is clicked, because WhenShown only
        /// starts watching once it is registered and the dialog appears during that click.
        /// </summary>
        private static void WithSecondOwner(Action<frmMain, UltraCalendarInfo> test)
        {
            frmMain form = new frmMain();
            try
            {
                // Show and DoEvents give the controls handles and a layout, which the hit tests in
                // the tests need.
                form.Show();
                Application.DoEvents();
                WhenShown<frmAddOwner>(dialog =>
                {
                    Find(dialog, "txtKey").Text = "jd";
                    ((Button)Find(dialog, "btnOK")).PerformClick();
                });
                ClickTool(form, "AddOwner");
                test(form, Get<UltraCalendarInfo>(form, "ultraCalendarInfo1"));
            }
            finally
            {
                // Close and Dispose sit in finally, so a failed assertion still removes the form
                // before the next test creates another.
                form.Close();
                form.Dispose();
            }
        }

        /// <summary>A point of the view where the activity is listed, or null.</summary>
        private static Point? Where(UltraMonthViewSingleBase view, object activity)
        {
            // Probes the client area on a grid, 8 pixels across and 4 down, and returns the first
            // point whose appointment or note hit test is the same object; an item smaller than a
            // step can fall between the probes.
            for (int y = 0; y < view.ClientSize.Height; y += 4)
                for (int x = 0; x < view.ClientSize.Width; x += 8)
                    if (view.GetAppointmentFromPoint(x, y) == activity || view.GetNoteFromPoint(x, y) == activity)
                        return new Point(x, y);
            return null;
        }

        [Fact]
        public void ClickInTheSecondOwnersWeek_GivesTheNewNoteThatOwner()
        {
            WithSecondOwner((form, info) =>
            {
                UltraWeekView weekView = Get<UltraWeekView>(form, "ultraWeekView1");
                ((Button)Find(Get<Control>(form, "outlook2007Navigator1"), "btnWeek")).PerformClick();
                Application.DoEvents();
                // Three quarters across and half way down is taken to be inside jd's part of the
                // week view, and the next assertion checks that before clicking.
                Point inJd = new Point(weekView.ClientSize.Width * 3 / 4, weekView.ClientSize.Height / 2);
                Assert.Equal("jd", weekView.OwnerFromPoint(inJd).Key);
                // OnMouseDown and OnMouseUp are called directly with the same left-button args, so
                // the view sees a click at that point without a real mouse, and the click is what
                // makes jd the active owner.
                foreach (string handler in new[] { "OnMouseDown", "OnMouseUp" })
                    Call(weekView, handler, new MouseEventArgs(MouseButtons.Left, 1, inJd.X, inJd.Y, 0));

                ClickTool(form, "AddNote");
                // Assert.Single also requires that the calendar held no other note before AddNote
                // ran.
                Note note = Assert.Single(info.Notes);
                Assert.Equal("jd", note.Owner.Key);
                Point? shown = Where(weekView, note);
                Assert.NotNull(shown);
                Assert.Equal("jd", weekView.OwnerFromPoint(shown.Value).Key);
            });
        }

        [Fact]
        public void UntickedOwner_LeavesTheMergedMonthView()
        {
            WithSecondOwner((form, info) =>
            {
                UltraMonthViewSingle monthView = Get<UltraMonthViewSingle>(form, "ultraMonthViewSingle1");
                ((Button)Find(Get<Control>(form, "outlook2007Navigator1"), "btnMonth")).PerformClick();
                Application.DoEvents();
                // Both appointments are on the active day, 9 to 10 and 11 to 12, so they fall in
                // the same month cell, and only the second one is moved to jd.
                DateTime day = info.ActiveDay.Date;
                Appointment mine = info.Appointments.Add(day.AddHours(9), day.AddHours(10), "Mine");
                Appointment hidden = info.Appointments.Add(day.AddHours(11), day.AddHours(12), "Hidden");
                hidden.OwnerKey = "jd";

                ((CheckBox)Find(Get<Control>(form, "calendarPane1"), "chkjd")).Checked = false;
                // The view must stay merged, so the check is about a hidden owner's items leaving
                // one shared grid, not about a column going away.
                Assert.Equal(OwnerDisplayStyle.Merged, monthView.OwnerDisplayStyle);
                Assert.NotNull(Where(monthView, mine));
                Assert.Null(Where(monthView, hidden));
            });
        }
    }
}
