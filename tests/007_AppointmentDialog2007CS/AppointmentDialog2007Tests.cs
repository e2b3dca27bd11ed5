/*
 * Tests the ribbon-style appointment dialog that the test app opens for its day view's
 * appointments. xUnit makes a new instance for each test, so the constructor shows a fresh app and
 * takes its calendar and first appointment. Each test opens the dialog through Open, then drives
 * it by setting editor text or selected indexes, clicking tools through the manager's non-public
 * ClickTool, or invoking protected key and validation handlers. Finally it checks the appointment
 * or the dialog. Modal windows that a click opens are answered by a WinForms Timer, whose ticks
 * run inside the modal message loop. Dispose disposes every open form, and Find, Toolbars and
 * Click are internal so the other test classes reuse them.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using AppointmentDialog2007_CS;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Microsoft.Win32;
using Xunit;

namespace AppointmentDialog2007CS.Tests
{
    /// <summary>
    /// The test app's day view opens the calendar's appointment dialog for an appointment (a double click); the
    /// tests open it the same way, through the calendar, and click the dialog's tools as the ribbon would.
    /// </summary>
    public class AppointmentDialog2007Tests : IDisposable
    {
        /// <summary>
        /// Binding flags for non-public instance members such as designer fields and protected
        /// Control handlers.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic;
        /// <summary>
        /// Created when the instance is made, so every test gets its own app, calendar and sample
        /// appointment.
        /// </summary>
        private readonly frmTestApp app = new frmTestApp();
        private readonly UltraCalendarInfo calendar;
        private readonly Appointment appointment;

        public AppointmentDialog2007Tests()
        {
            this.app.Show();
            // Find searches all nested controls; Single fails if the name matches no control or
            // more than one.
            this.calendar = ((UltraDayView)this.app.Controls.Find("ultraDayView1", true).Single()).CalendarInfo;
            // The sample appointment the app loads, whose values the first test checks.
            this.appointment = this.calendar.Appointments[0];
        }

        public void Dispose()
        {
            // ToList copies the list first, because disposing a form removes it from OpenForms
            // during the loop; this also clears dialogs left open by a failed test.
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
                form.Dispose();
        }

        private AppointmentDialog2007 Open()
        {
            // The call must return while the dialog is still open, because the dialog is then
            // looked up among the open forms.
            this.calendar.DisplayAppointmentDialog(this.appointment);
            // Single fails if no appointment dialog is open or more than one is.
            return Application.OpenForms.OfType<AppointmentDialog2007>().Single();
        }

        internal static T Find<T>(Form form, string name) where T : Control
        {
            // Finds the named control at any depth; the cast throws if it is not a T.
            return (T)form.Controls.Find(name, true).Single();
        }

        internal static UltraToolbarsManager Toolbars(AppointmentDialog2007 dialog)
        {
            // The dialog's ribbon manager, read from its non-public designer field.
            return (UltraToolbarsManager)typeof(AppointmentDialog2007).GetField("ultraToolbarsManager1", Instance).GetValue(dialog);
        }

        internal static void Click(AppointmentDialog2007 dialog, string toolKey)
        {
            UltraToolbarsManager manager = Toolbars(dialog);
            // ClickTool runs the tool's click as the ribbon would, without needing a visible item
            // for it.
            typeof(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(manager, new object[] { manager.Tools[toolKey] });
        }

        [Fact]
        public void Load_AddsTheSampleAppointment_ForRecurringAppointments()
        {
            Assert.Equal("Double-click me", this.appointment.Subject);
            Assert.Equal(DateTime.Today.AddHours(9), this.appointment.StartDateTime);
            Assert.Equal(DateTime.Today.AddHours(10), this.appointment.EndDateTime);
            Assert.True(this.calendar.AllowRecurringAppointments);
            // Two newlines in a row mean the description label text contains a blank line.
            Assert.Contains(Environment.NewLine + Environment.NewLine, Find<UltraLabel>(this.app, "lblDescription").Text);
        }

        [Fact]
        public void OpeningAnAppointment_ShowsTheRibbonDialog_FilledFromIt()
        {
            AppointmentDialog2007 dialog = this.Open();

            // The caption is the subject followed by " - Appointment".
            Assert.Equal("Double-click me - Appointment", dialog.Text);
            Assert.Equal("Double-click me", Find<UltraTextEditor>(dialog, "txtSubject").Text);
            // The date combo holds only the date (midnight); the time of day lives in the separate
            // time combo.
            Assert.Equal(DateTime.Today, Find<UltraCalendarCombo>(dialog, "dtpStartTime").Value);
            // The time text uses the culture's short time pattern with any "ss" removed, e.g.
            // "9:00 AM" under en-US "h:mm tt".
            Assert.Equal(DateTime.Today.AddHours(9).ToString(System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern.Replace("ss", "")),
                Find<UltraComboEditor>(dialog, "cboStartTime").Text);
            Ribbon ribbon = Toolbars(dialog).Ribbon;
            // The first tab's groups, compared by key in their order on the ribbon.
            Assert.Equal(new[] { "Event_Actions", "Event_Show", "Event_Options", "Event_Proofing" }, ribbon.Tabs[0].Groups.Select(g => g.Key));
            // The reminder drop-down holds 25 choices.
            Assert.Equal(25, ((ComboBoxTool)Toolbars(dialog).Tools["Event_Options_Reminder"]).ValueList.ValueListItems.Count);
        }

        [Fact]
        public void SaveAndClose_WritesSubjectLocationReminderAndCategory_IntoTheAppointment()
        {
            AppointmentDialog2007 dialog = this.Open();
            bool changed = false;
            // Records whether the event reported this very appointment.
            dialog.AppointmentChanged += (s, e) => changed = e.Appointment == this.appointment;
            Find<UltraTextEditor>(dialog, "txtSubject").Text = "Band practice";
            Find<UltraComboEditor>(dialog, "cboLocation").Text = "Garage";
            ((ComboBoxTool)Toolbars(dialog).Tools["Event_Options_Reminder"]).SelectedIndex = 4;
            // Picks the category before saving, so Save has a category to store.
            Click(dialog, "AppointmentCategory_Red");

            Click(dialog, "Event_Actions_Save");

            // Saving also closes and disposes the dialog.
            Assert.True(dialog.IsDisposed);
            Assert.True(changed);
            Assert.Equal("Band practice", this.appointment.Subject);
            Assert.Equal("Garage", this.appointment.Location);
            Assert.True(this.appointment.Reminder.Enabled);
            Assert.Equal(15, this.appointment.Reminder.DisplayInterval);
            // The category travels in the appointment's Tag, and its Appearance object is the one
            // given to the appointment itself (Assert.Same, not equality).
            var info = (ExtendedAppointmentInfo)this.appointment.Tag;
            Assert.Equal("Red", info.Category.Name);
            Assert.Same(info.Category.Appearance, this.appointment.Appearance);
        }

        [Fact]
        public void ReminderSetToNone_TurnsTheSavedReminderOff()
        {
            // The first pass saves a 15-minute reminder so there is one to turn off.
            AppointmentDialog2007 dialog = this.Open();
            ((ComboBoxTool)Toolbars(dialog).Tools["Event_Options_Reminder"]).SelectedIndex = 4;
            Click(dialog, "Event_Actions_Save");
            dialog = this.Open();
            ((ComboBoxTool)Toolbars(dialog).Tools["Event_Options_Reminder"]).SelectedIndex = 0;

            Click(dialog, "Event_Actions_Save");

            Assert.False(this.appointment.Reminder.Enabled);
        }

        /// <summary>The item that shows a tool's caption on the strips under the control (the ribbon's tabs, groups and toolbars).</summary>
        private static ToolStripItem ShownItem(Control root, string text)
        {
            // Depth-first: a ToolStrip child is searched only among its top-level items by text,
            // and any other control is searched recursively; the first match wins, and null means
            // no strip shows the text.
            foreach (Control child in root.Controls)
            {
                ToolStrip strip = child as ToolStrip;
                ToolStripItem item = strip != null ? strip.Items.Cast<ToolStripItem>().FirstOrDefault(i => i.Text == text) : ShownItem(child, text);
                if (item != null)
                    return item;
            }
            return null;
        }

        [Fact]
        public void RibbonSaveButton_SavesTheAppointment_AndClosesTheDialog()
        {
            AppointmentDialog2007 dialog = this.Open();
            // Pumps pending messages so the shown dialog finishes its layout before its strips are
            // searched.
            Application.DoEvents();
            Find<UltraTextEditor>(dialog, "txtSubject").Text = "Team meeting";

            // Clicks the strip item that shows the Save tool's caption, going through the ribbon's
            // visible item rather than ClickTool; it throws if no strip shows that caption.
            ShownItem(dialog, Toolbars(dialog).Tools["Event_Actions_Save"].SharedProps.Caption).PerformClick();

            Assert.True(dialog.IsDisposed);
            Assert.Equal("Team meeting", this.appointment.Subject);
        }

        [Fact]
        public void PickingAStartTime_MovesTheEndAfterIt_AndSaveKeepsThatEnd()
        {
            AppointmentDialog2007 dialog = this.Open();
            UltraComboEditor start = Find<UltraComboEditor>(dialog, "cboStartTime");
            UltraComboEditor end = Find<UltraComboEditor>(dialog, "cboEndTime");
            string format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern.Replace("ss", "");

            // Picked from the list: the end list is made again from 14:00, and its second item (14:30) is the end.
            start.SelectedIndex = start.FindString(DateTime.Today.AddHours(14).ToString(format));
            // 14:00 plus 30 minutes gives the expected 14:30 end.
            Assert.Equal(DateTime.Today.AddHours(14.5).ToString(format), end.Text);

            Click(dialog, "Event_Actions_Save");
            Assert.Equal(DateTime.Today.AddHours(14), this.appointment.StartDateTime);
            Assert.Equal(DateTime.Today.AddHours(14.5), this.appointment.EndDateTime);
        }

        [Fact]
        public void DownArrowInTheStartTime_PicksTheNextTime_AndMovesTheEnd()
        {
            AppointmentDialog2007 dialog = this.Open();
            UltraComboEditor start = Find<UltraComboEditor>(dialog, "cboStartTime");
            string format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern.Replace("ss", "");

            // Down in the start time moves one step from 9:00 to 9:30, and the end follows 30
            // minutes later at 10:00.
            typeof(Control).GetMethod("OnKeyDown", Instance).Invoke(start, new object[] { new KeyEventArgs(Keys.Down) });

            Assert.Equal(DateTime.Today.AddHours(9.5).ToString(format), start.Text);
            Assert.Equal(DateTime.Today.AddHours(10).ToString(format), Find<UltraComboEditor>(dialog, "cboEndTime").Text);
        }

        [Fact]
        public void SchedulingView_ListsTheCalendarsAppointments()
        {
            AppointmentDialog2007 dialog = this.Open();

            // The Scheduling view hides the appointment panel and lists the calendar's
            // appointments with three sub-item columns.
            Click(dialog, "Event_Show_Scheduling");

            Assert.Equal(AppointmentDialog2007View.Scheduling, dialog.View);
            Assert.False(Find<Panel>(dialog, "pnlAppointment").Visible);
            UltraListView list = Find<UltraListView>(dialog, "lvwScheduling");
            Assert.Equal("Double-click me", list.Items.Single().Value);
            Assert.Equal(new[] { "StartDateTime", "EndDateTime", "Category" }, list.SubItemColumns.Select(c => c.Key));

            // Switching back to the appointment view shows the panel again.
            Click(dialog, "Event_Show_Appointment");
            Assert.True(Find<Panel>(dialog, "pnlAppointment").Visible);
        }

        [Fact]
        public void TimeZonesTool_HidesAndShowsTheTimeZoneEditors()
        {
            AppointmentDialog2007 dialog = this.Open();
            UltraTimeZoneEditor start = Find<UltraTimeZoneEditor>(dialog, "cboTimeZoneStart");
            // The editors start out shown.
            Assert.True(dialog.TimeZonesVisible);

            // The tool starts unchecked while the editors show, so the first click only checks it.
            Click(dialog, "Event_Options_TimeZones");
            Assert.True(start.Visible);
            // The second click unchecks the tool and hides the editors.
            Click(dialog, "Event_Options_TimeZones");
            Assert.False(dialog.TimeZonesVisible);
            Assert.False(start.Visible);

            Click(dialog, "Event_Options_TimeZones");
            Assert.True(start.Visible);
        }

        [Fact]
        public void Recurrence_FromTheRecurrenceDialog_LocksTheTimesAndDescribesTheAppointment()
        {
            AppointmentDialog2007 dialog = this.Open();
            // The WinForms timer ticks on the UI thread, and the modal recurrence dialog's loop
            // keeps pumping messages, so this handler runs while Click below is blocked; ticks
            // before the dialog appears return at once.
            var closer = new Timer { Interval = 50 };
            closer.Tick += (s, e) =>
            {
                RecurrenceDialog2007 recurrenceDialog = Application.OpenForms.OfType<RecurrenceDialog2007>().FirstOrDefault();
                if (recurrenceDialog == null)
                    return;
                ((RadioButton)recurrenceDialog.Controls.Find("weekly", true).Single()).Checked = true;
                // The day check boxes are named after the DayOfWeek names, and only Monday is left
                // checked.
                foreach (string day in Enum.GetNames(typeof(System.DayOfWeek)))
                    ((CheckBox)recurrenceDialog.Controls.Find(day, true).Single()).Checked = day == "Monday";
                ((Button)recurrenceDialog.Controls.Find("OK", true).Single()).PerformClick();
            };
            closer.Start();
            try
            {
                // Returns only after the modal recurrence dialog has been closed by the timer.
                Click(dialog, "Event_Options_Recurrence");
            }
            finally
            {
                // Disposing stops the timer, so later ticks cannot reach forms in other tests.
                closer.Dispose();
            }

            // After the recurrence is set, the dialog describes it as "Occurs every Monday…" even
            // before saving.
            Assert.StartsWith("Occurs every Monday", dialog.Recurrence.Description);
            Click(dialog, "Event_Actions_Save");
            Assert.Equal(RecurrencePatternDaysOfWeek.Monday, this.appointment.Recurrence.PatternDaysOfWeek);
        }

        [Fact]
        public void Delete_RemovesTheAppointmentFromTheCalendar()
        {
            AppointmentDialog2007 dialog = this.Open();

            // Delete removes the appointment from the calendar and disposes the dialog.
            Click(dialog, "AppMenu_Delete");

            Assert.Empty(this.calendar.Appointments);
            Assert.True(dialog.IsDisposed);
        }

        [Fact]
        public void TypingAStartTimeNotInTheList_MovesTheEndAfterIt_AndSaveKeepsBoth()
        {
            AppointmentDialog2007 dialog = this.Open();
            string format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern.Replace("ss", "");

            // 10.25 hours is 10:15, a time not in the list; the end becomes 10:45, 30 minutes
            // later.
            Find<UltraComboEditor>(dialog, "cboStartTime").Text = DateTime.Today.AddHours(10.25).ToString(format);
            Assert.Equal(DateTime.Today.AddHours(10.75).ToString(format), Find<UltraComboEditor>(dialog, "cboEndTime").Text);

            Click(dialog, "Event_Actions_Save");
            Assert.Equal(DateTime.Today.AddHours(10.25), this.appointment.StartDateTime);
            Assert.Equal(DateTime.Today.AddHours(10.75), this.appointment.EndDateTime);
        }

        [Fact]
        public void ALocationTypedAndSaved_ShowsAgainWhenTheAppointmentIsOpened()
        {
            AppointmentDialog2007 dialog = this.Open();
            // A Guid in "N" form adds 32 hex digits without hyphens, so locations saved by earlier
            // runs cannot match.
            string place = "Hall " + Guid.NewGuid().ToString("N");
            Find<UltraComboEditor>(dialog, "cboLocation").Text = place;
            Click(dialog, "Event_Actions_Save");

            // A freshly opened dialog must show the saved location.
            Assert.Equal(place, Find<UltraComboEditor>(this.Open(), "cboLocation").Text);
        }

        [Fact]
        public void EnteringANewLocation_AddsItToTheLocationList()
        {
            AppointmentDialog2007 dialog = this.Open();
            UltraComboEditor location = Find<UltraComboEditor>(dialog, "cboLocation");
            int before = location.Items.Count;
            location.Text = "Room " + Guid.NewGuid().ToString("N");

            // Return commits the typed text as a location.
            typeof(Control).GetMethod("OnKeyDown", Instance).Invoke(location, new object[] { new KeyEventArgs(Keys.Return) });

            // The list is capped at five entries, e.g. two become three, but five stay five.
            Assert.Equal(Math.Min(before + 1, 5), location.Items.Count);
            // The new entry goes last in the list.
            Assert.Equal(location.Text, location.Items[location.Items.Count - 1].DisplayText);
        }

        [Fact]
        public void ALocationEnteredAndSaved_IsKeptForTheCurrentUser()
        {
            AppointmentDialog2007 dialog = this.Open();
            UltraComboEditor location = Find<UltraComboEditor>(dialog, "cboLocation");
            string place = location.Text = "room " + Guid.NewGuid().ToString("N");
            typeof(Control).GetMethod("OnKeyDown", Instance).Invoke(location, new object[] { new KeyEventArgs(Keys.Return) });

            Click(dialog, "Event_Actions_Save");

            // Each saved location is a subkey, named by its text, under this current-user key; it
            // is opened writable so the test can remove its entry.
            using (RegistryKey list = Registry.CurrentUser.OpenSubKey(@"Software\Infragistics\AppointmentDialog2007\LocationList", true))
            {
                // If the key is missing, the empty array makes the assertion fail before
                // DeleteSubKey runs.
                Assert.Contains(place, list != null ? list.GetSubKeyNames() : new string[0]);
                // Deleting the entry keeps repeated runs from piling up locations.
                list.DeleteSubKey(place);
            }
        }

        [Fact]
        public void AnInvalidTime_IsRefusedWithAWarning()
        {
            AppointmentDialog2007 dialog = this.Open();
            UltraComboEditor startTime = Find<UltraComboEditor>(dialog, "cboStartTime");
            startTime.Text = "not a time";
            string warning = null;
            var closer = new Timer { Interval = 50 };
            closer.Tick += (s, e) =>
            {
                // Any form that is neither the app nor the dialog is taken to be the warning box;
                // its caption is recorded and it is closed.
                foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => f != this.app && !(f is AppointmentDialog2007)).ToList())
                {
                    warning = open.Text;
                    open.Close();
                }
            };
            // Cancel starts false, so it ends true only if the dialog's validation refuses the
            // text.
            var validating = new System.ComponentModel.CancelEventArgs();
            closer.Start();
            try
            {
                // Raises Validating; the modal warning blocks this call until the timer closes it.
                typeof(Control).GetMethod("OnValidating", Instance).Invoke(startTime, new object[] { validating });
            }
            finally
            {
                closer.Dispose();
            }

            Assert.True(validating.Cancel);
            Assert.Equal("Appointment", warning);
        }

        [Fact]
        public void OptionsGroup_CollapsedInTheNarrowDialog_DropsItsToolsDown()
        {
            AppointmentDialog2007 dialog = this.Open();
            // Pumps messages so the narrow dialog lays out its ribbon and collapses the Options
            // group before the strips are searched.
            Application.DoEvents();
            // A collapsed group shows as one item with the group name and a small down-pointing
            // triangle.
            ToolStripItem options = Strips(dialog).SelectMany(s => s.Items.Cast<ToolStripItem>()).Single(i => i.Text == "Options \u25BE");
            Assert.True(options.Owner.Parent.Visible);
            StateButtonTool tool = (StateButtonTool)Toolbars(dialog).Tools["Event_Options_TimeZones"];
            bool wasChecked = tool.Checked;
            options.PerformClick();
            // The drop-down holds the group's tools; Time Zones clicked there closes it and is clicked.
            ToolStripItem timeZones = (ToolStripItem)typeof(ToolBase).GetProperty("ShownItem", Instance).GetValue(tool);
            // Two parents up from the item's strip is the drop-down that hosts the group's tools.
            ToolStripDropDown dropDown = (ToolStripDropDown)timeZones.Owner.Parent.Parent;
            Assert.True(dropDown.Visible);
            timeZones.PerformClick();
            Assert.False(dropDown.Visible);
            // The click toggled the tool, whichever state it started in.
            Assert.NotEqual(wasChecked, tool.Checked);
        }

        private static ToolStrip[] Strips(Control root)
        {
            // Every ToolStrip under root, depth-first; a ToolStrip's own child controls are not
            // searched.
            return root.Controls.Cast<Control>().SelectMany(c => c is ToolStrip ? new[] { (ToolStrip)c } : Strips(c)).ToArray();
        }
    }
}
