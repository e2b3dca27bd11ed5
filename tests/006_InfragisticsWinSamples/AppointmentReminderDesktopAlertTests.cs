/*
 * Tests frmMain's appointment reminder helpers, each owning an UltraDesktopAlert. Every test gets
 * a new shown form, whose load opens a reminder window for the owner keyed "Bill". The alert's
 * private openWindows list is read by reflection to find that window. The tests invoke the alert's
 * protected event-raising methods and the toolbar manager's ClickTool by reflection, as clicks
 * would. They then check the appointment's lock, reminder and notes, and whether the window stayed
 * open.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.Samples;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace InfragisticsWinSamples006.Tests
{
    /// <summary>
    /// The desktop alert raises its button, link and drop-down events from clicks in its windows; the tests raise
    /// them the same way.
    /// </summary>
    public class AppointmentReminderDesktopAlertTests : IDisposable
    {
        /// <summary>
        /// These are the flags for non-public instance members, used for the openWindows field, the
        /// On… methods and ClickTool.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic;
        /// <summary>
        /// xUnit builds a new class instance for each test, so every test starts from a new form
        /// with only the load-time reminder open.
        /// </summary>
        private readonly frmMain form = new frmMain();

        public AppointmentReminderDesktopAlertTests()
        {
            this.form.Show();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private static List<UltraDesktopAlertWindowInfo> OpenWindows(UltraDesktopAlert alert)
        {
            // The private field holds the windows the alert currently has open, and tests read it
            // directly instead of going through the windows on screen.
            return (List<UltraDesktopAlertWindowInfo>)typeof(UltraDesktopAlert).GetField("openWindows", Instance).GetValue(alert);
        }

        /// <summary>The alert of the helper that showed a window for the owner.</summary>
        private UltraDesktopAlert AlertOf(string ownerKey)
        {
            // A window's key is its owner's key. Single fails when no alert, or more than one
            // alert, has a window for that owner.
            return this.form.Components.Components.OfType<UltraDesktopAlert>().Single(a => OpenWindows(a).Any(w => w.Key == ownerKey));
        }

        private static void Raise(object sender, string method, EventArgs e)
        {
            // The method is looked up by name on the sender's runtime type among non-public
            // instance methods and invoked with the single event argument.
            sender.GetType().GetMethod(method, Instance).Invoke(sender, new object[] { e });
        }

        [Fact]
        public void Load_ShowsBillsDueReminderInAnAlertWindow_WithItsButtons()
        {
            UltraDesktopAlert alert = this.AlertOf("Bill");
            UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
            var appointment = (Appointment)window.Data;

            Assert.Equal("Bill's Most Excellent Appointment", appointment.Subject);
            Assert.Equal("<a><span style=\"font-weight:bold;\">Bill S. Preston, Esq.</span><br/></a>", window.Caption);
            Assert.StartsWith("<a><span style=\"color:#", window.Text);
            // The visible buttons are compared in order by key.
            Assert.Equal(new[] { "delete", "snooze", "dismiss", "locked", "tasks" }, window.VisibleAlertButtons.Select(b => b.Key));
            Assert.Equal(new Size(32, 32), alert.ImageSize);
            // Only Bill has an appointment, so Ted's helper shows nothing.
            Assert.Equal(1, this.form.Components.Components.OfType<UltraDesktopAlert>().Sum(a => OpenWindows(a).Count));
        }

        [Fact]
        public void ReminderWindow_ShowsCaptionAndText_AndAClickOnAButtonActsAndClosesIt()
        {
            UltraDesktopAlert alert = this.AlertOf("Bill");
            UltraDesktopAlertWindowInfo info = OpenWindows(alert).Single();
            // The alert window here is a Form, so its labels and buttons can be inspected and
            // clicked.
            Form window = (Form)info.DesktopAlertWindow;
            Assert.True(window.Visible);
            Assert.Contains(window.Controls.OfType<Label>(), l => l.Text == "Bill S. Preston, Esq.");
            Assert.Contains(window.Controls.OfType<Label>(), l => l.Text.StartsWith("Bill's Most Excellent Appointment") && l.Text.Contains("San Dimas Battle of the Bands"));
            // A click on the real button goes through the alert's own handling, locks the
            // appointment, closes the window and disposes it.
            window.Controls.OfType<Button>().Single(b => b.Text == "locked").PerformClick();
            Assert.True(((Appointment)info.Data).Locked);
            Assert.False(alert.IsOpen(info));
            Assert.True(window.IsDisposed);
        }

        [Fact]
        public void Buttons_ActOnTheAppointment_AndCloseTheWindowExceptFindMailAndTasks()
        {
            UltraDesktopAlert alert = this.AlertOf("Bill");
            UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
            var appointment = (Appointment)window.Data;

            // The "tasks" button acts without closing the window, unlike the "locked" button
            // below.
            Raise(alert, "OnAlertButtonClicked", new AlertButtonClickedEventArgs(window, alert.AlertButtons["tasks"]));
            Assert.True(alert.IsOpen(window));

            Raise(alert, "OnAlertButtonClicked", new AlertButtonClickedEventArgs(window, alert.AlertButtons["locked"]));
            Assert.True(appointment.Locked);
            Assert.False(alert.IsOpen(window));

            // Show opens a new window for the same appointment and returns its info, so each
            // further button gets an open window to act on.
            window = alert.Show(new UltraDesktopAlertShowWindowInfo { Data = appointment });
            Raise(alert, "OnAlertButtonClicked", new AlertButtonClickedEventArgs(window, alert.AlertButtons["dismiss"]));
            Assert.False(appointment.Reminder.Enabled);

            window = alert.Show(new UltraDesktopAlertShowWindowInfo { Data = appointment });
            Raise(alert, "OnAlertButtonClicked", new AlertButtonClickedEventArgs(window, alert.AlertButtons["delete"]));
            Assert.DoesNotContain(appointment, appointment.CalendarInfo.Appointments);
        }

        [Fact]
        public void Snooze_PutsTheReminderOff_AndTheNextWindowOpensWhereTheLastClosed()
        {
            UltraDesktopAlert alert = this.AlertOf("Bill");
            UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
            var appointment = (Appointment)window.Data;

            Raise(alert, "OnAlertButtonClicked", new AlertButtonClickedEventArgs(window, alert.AlertButtons["snooze"]));
            // Checking reminders straight after the snooze opens nothing while the snooze is still
            // in effect, and the reminder stays enabled.
            appointment.CalendarInfo.CheckAppointmentReminders();
            Assert.Empty(OpenWindows(alert));
            Assert.True(appointment.Reminder.Enabled);

            // Once the snooze is over the reminder is due again; the window opens at the closed one's place.
            appointment.Reminder.Snooze(SnoozeIntervalUnits.Minutes, 0);
            // With a zero-minute snooze the reminder is due again, so this check opens a new
            // window.
            appointment.CalendarInfo.CheckAppointmentReminders();
            // The new window opens at the location where the snoozed one was.
            Assert.Equal(window.Bounds.Location, OpenWindows(alert).Single().Bounds.Location);
        }

        [Fact]
        public void DropDownMenuTool_AddsANoteForTheOwner_AndClosesTheWindow()
        {
            UltraDesktopAlert alert = this.AlertOf("Bill");
            UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
            var appointment = (Appointment)window.Data;

            // The handler opens the shared popup menu near this rectangle and stores the window in
            // the popup's Tag, which the next assertions check.
            Raise(alert, "OnDropDownButtonClicked", new DropDownButtonClickedEventArgs(window, new Rectangle(100, 50, 16, 16)));
            UltraToolbarsManager manager = this.form.Components.Components.OfType<UltraToolbarsManager>().Single();
            PopupMenuTool popup = (PopupMenuTool)manager.Tools["popupMenuTool"];
            Assert.Same(window, popup.Tag);
            // Drop-downs opened by the popup are closed, so no menu stays open while the tool
            // click is simulated.
            foreach (ToolStripDropDown menu in Application.OpenForms.Cast<Form>().SelectMany(f => f.OwnedForms).OfType<ToolStripDropDown>())
                menu.Close();

            // ClickTool is non-public and raises the toolbar manager's tool-click event as a real
            // menu click would.
            typeof(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(manager, new object[] { manager.Tools["note"] });

            // Both owners' helpers take the shared menu's clicks; only the helper of the window's owner acts.
            Note note = appointment.CalendarInfo.Notes.Single(n => n.Owner.Key == "Bill");
            Assert.Equal(appointment.Subject, note.Description);
            Assert.Equal(appointment.StartDateTime, note.Date);
            Assert.False(alert.IsOpen(window));
        }

        [Fact]
        public void ANoteFromBillsAlert_IsAddedOnceForBill()
        {
            UltraDesktopAlert alert = this.AlertOf("Bill");
            UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
            var appointment = (Appointment)window.Data;
            Raise(alert, "OnDropDownButtonClicked", new DropDownButtonClickedEventArgs(window, new Rectangle(100, 50, 16, 16)));
            foreach (ToolStripDropDown menu in Application.OpenForms.Cast<Form>().SelectMany(f => f.OwnedForms).OfType<ToolStripDropDown>())
                menu.Close();
            UltraToolbarsManager manager = this.form.Components.Components.OfType<UltraToolbarsManager>().Single();

            typeof(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(manager, new object[] { manager.Tools["note"] });

            // Single proves exactly one note exists, although both helpers receive the shared
            // menu's click.
            Assert.Equal("Bill", appointment.CalendarInfo.Notes.Single().Owner.Key);
            // The popup's Tag is cleared after the note is added, so the window is not carried
            // over to a later click.
            Assert.Null(manager.Tools["popupMenuTool"].Tag);
        }

        [Fact]
        public void CaptionLink_OpensTheAppointmentDialog()
        {
            UltraDesktopAlert alert = this.AlertOf("Bill");
            UltraDesktopAlertWindowInfo window = OpenWindows(alert).Single();
            string shown = null;
            // The timer ticks from the UI message loop. When the link handler waits on a dialog,
            // the tick closes every form other than the main one and records its title.
            var closer = new Timer { Interval = 50 };
            closer.Tick += (s, e) =>
            {
                // The open forms are copied with ToList first, because closing a form changes
                // Application.OpenForms during the loop.
                foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f != this.form).ToList())
                {
                    shown = open.Text;
                    open.Close();
                }
            };
            closer.Start();
            try
            {
                Raise(alert, "OnDesktopAlertLinkClicked", new DesktopAlertLinkClickedEventArgs(window, DesktopAlertLinkType.Caption));
            }
            finally
            {
                // Disposing the timer stops it, so it cannot close forms after this test.
                closer.Dispose();
            }

            Assert.Equal("Bill's Most Excellent Appointment", shown);
        }

        [Fact]
        public void Helper_NeedsAnOwnerThatBelongsToACalendar()
        {
            var look = new UltraCalendarLook();
            // A null owner is refused.
            Assert.Throws<ArgumentNullException>(() => new AppointmentReminderDesktopAlert(null, look, this.form, null));
            var e = Assert.Throws<ArgumentNullException>(() => new AppointmentReminderDesktopAlert(new Owner("x", "X"), look, this.form, null));
            // ParamName shows that an owner not attached to a calendar is refused through its
            // CalendarInfo, separately from the null-owner check.
            Assert.Equal("scheduleOwner.CalendarInfo", e.ParamName);
        }
    }
}
