/*
 * Exercises the sample main form's scheduling views by calling their protected On… methods through
 * reflection, so the form's own handlers run as they would for real input. Each test shows a new
 * frmMain, and Dispose closes it. Raise passes prebuilt event args to ControlWithActivityBase's
 * handlers, and the test then reads back what the form set on them: Cancel, AllowCopy,
 * EnterEditMode and ClearSelectedAppointments. Mouse and Drag feed synthetic left-button events
 * through Control's handlers, so hit testing and the real gesture code run. Checkboxes are set
 * before an event fires, because the handlers read them at that moment.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.Samples;
using Xunit;

namespace InfragisticsWinUltraWinScheduleS008.Tests
{
    /// <summary>The views raise their drag and resize events from the user's gestures; the tests raise them the same way.</summary>
    public class FrmMainTests : IDisposable
    {
        private readonly frmMain form = new frmMain();

        public FrmMainTests()
        {
            this.form.Show();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        /// <summary>
        /// Searches the whole control tree. Single throws unless exactly one control has the name,
        /// and the cast throws if that control is not a T.
        /// </summary>
        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        /// <summary>
        /// The lookup is on ControlWithActivityBase, not on the view's own type, so the method must
        /// be a non-public instance method declared there. If it is not found, GetMethod returns
        /// null and the Invoke call throws.
        /// </summary>
        private static void Raise(ControlWithActivityBase view, string method, EventArgs e)
        {
            typeof(ControlWithActivityBase).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(view, new object[] { e });
        }

        private ReadOnlyAppointmentsCollection FirstAppointments(int count)
        {
            UltraDayView dayView = this.Find<UltraDayView>("dayView");
            // Copies the first count appointments into the read-only collection that the drag and
            // drop event args take; if the calendar holds fewer, fewer are returned.
            return new ReadOnlyAppointmentsCollection(dayView.CalendarInfo.Appointments.Take(count).ToList());
        }

        [Fact]
        public void Start_GroupsTwoOwnersWith105AppointmentsEach_AndSharesTheCalendar()
        {
            UltraDayView dayView = this.Find<UltraDayView>("dayView");
            UltraCalendarInfo calendar = dayView.CalendarInfo;

            Assert.Same(calendar, this.Find<UltraTimelineView>("timeLineView").CalendarInfo);
            Assert.Equal(DayViewGroupingStyle.OwnerWithinDate, dayView.GroupingStyle);
            Assert.False(calendar.Owners.UnassignedOwner.Visible);
            Assert.Equal(105, calendar.Appointments.Count(a => a.OwnerKey == "OneCalendar"));
            Assert.Equal(105, calendar.Appointments.Count(a => a.OwnerKey == "AnotherCalendar"));
            // Every fourth appointment of a day is an all-day event.
            Assert.Equal(42, calendar.Appointments.Count(a => a.AllDayEvent));
            // 540 and 1019 minutes are 9:00 and 16:59, so every timed appointment must start
            // within that window.
            Assert.All(calendar.Appointments.Where(a => !a.AllDayEvent), a => Assert.InRange(a.StartDateTime.TimeOfDay.TotalMinutes, 540, 1019));
        }

        [Fact]
        public void CheckBoxes_EnableThePhaseComboAndTheDropList()
        {
            ComboBox phase = this.Find<ComboBox>("cboPhase");
            UltraListView list = this.Find<UltraListView>("lvwDropTarget");
            Assert.False(list.Enabled);

            // Checking drag-drop and Cancel enables the phase combo. Unchecking Cancel disables
            // the combo again, while the drop list stays enabled.
            this.Find<CheckBox>("chkDragDrop").Checked = true;
            this.Find<CheckBox>("chkCancel").Checked = true;
            Assert.True(phase.Enabled);
            this.Find<CheckBox>("chkCancel").Checked = false;

            Assert.True(list.Enabled);
            Assert.False(phase.Enabled);
            // The item order gives index 0 All, 1 Beginning, 2 Moving and 3 Ending; the dragging
            // test relies on these indexes.
            Assert.Equal(new object[] { "All", "Beginning", "Moving", "Ending" }, phase.Items.Cast<object>());
        }

        [Fact]
        public void Dragging_TakesTheCopyAndOwnerSettings_AndCancelsTheChosenPhaseOnly()
        {
            UltraWeekView weekView = this.Find<UltraWeekView>("weekView");
            this.Find<CheckBox>("chkAllowCopy").Checked = false;
            this.Find<CheckBox>("chkCancel").Checked = true;
            // Index 2 is Moving, so only that phase should be cancelled.
            this.Find<ComboBox>("cboPhase").SelectedIndex = 2;

            var moving = new AppointmentsDraggingEventArgs(this.FirstAppointments(1), AppointmentDragPhase.Moving, false);
            var ending = new AppointmentsDraggingEventArgs(this.FirstAppointments(1), AppointmentDragPhase.Ending, false);
            // Both args go through the same handler and differ only in phase, so comparing their
            // Cancel values isolates the phase rule.
            Raise(weekView, "OnAppointmentsDragging", moving);
            Raise(weekView, "OnAppointmentsDragging", ending);

            // With chkAllowCopy cleared, AllowCopy comes back false; AllowOwnerChange stays true,
            // since no checkbox for it is set here.
            Assert.False(moving.AllowCopy);
            Assert.True(moving.AllowOwnerChange);
            Assert.True(moving.Cancel);
            Assert.False(ending.Cancel);
        }

        [Fact]
        public void Resizing_CancelsEveryPhaseForAll_AndResizedEntersEditModeWhenChecked()
        {
            UltraDayView dayView = this.Find<UltraDayView>("dayView");
            Appointment appointment = dayView.CalendarInfo.Appointments[0];
            this.Find<CheckBox>("chkCancel").Checked = true;
            this.Find<CheckBox>("chkEnterEditMode").Checked = true;

            var resizing = new AppointmentResizingEventArgs(appointment, AppointmentResizePhase.Ending);
            var resized = new AppointmentResizedEventArgs(appointment);
            // No phase is chosen in the combo, and the Ending phase is still expected to be
            // cancelled.
            Raise(dayView, "OnAppointmentResizing", resizing);
            Raise(dayView, "OnAppointmentResized", resized);

            Assert.True(resizing.Cancel);
            // The resized handler sets EnterEditMode because chkEnterEditMode is checked.
            Assert.True(resized.EnterEditMode);
        }

        [Fact]
        public void DragDrop_ClearsTheSelectionWhenChecked()
        {
            this.Find<CheckBox>("chkClearSelection").Checked = true;
            var e = new AppointmentsDragDropEventArgs(this.FirstAppointments(1));

            // Raised on the single-month view; the same Raise path serves any
            // ControlWithActivityBase.
            Raise(this.Find<UltraMonthViewSingle>("monthViewSingle"), "OnAppointmentsDragDrop", e);

            Assert.True(e.ClearSelectedAppointments);
        }

        internal static void Mouse(Control control, string method, int x, int y)
        {
            // Builds a single left-button click at (x, y) with no wheel delta and calls Control's
            // protected handler directly, without going through the message loop.
            typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { new MouseEventArgs(MouseButtons.Left, 1, x, y, 0) });
        }

        /// <summary>
        /// Presses at y, moves to the midpoint, then moves to toY and releases, so the view sees a
        /// drag with an intermediate move. For example, y 100 and toY 136 pass through 118.
        /// </summary>
        private static void Drag(Control control, int x, int y, int toY)
        {
            Mouse(control, "OnMouseDown", x, y);
            Mouse(control, "OnMouseMove", x, (y + toY) / 2);
            Mouse(control, "OnMouseMove", x, toY);
            Mouse(control, "OnMouseUp", x, toY);
        }

        [Fact]
        public void ClickingADate_ShowsItInTheDayAndWeekViews_WhereDraggingMovesAndResizesAnAppointment()
        {
            UltraMonthViewMulti months = this.Find<UltraMonthViewMulti>("monthViewMulti");
            UltraDayView dayView = this.Find<UltraDayView>("dayView");
            // Day 10 exists in every month, so it is looked up as a day that belongs to the month
            // and not a trailing day.
            DateTime date = new DateTime(DateTime.Today.Year, DateTime.Today.Month, 10);
            Func<Infragistics.Win.UIElement, System.Collections.Generic.IEnumerable<Infragistics.Win.UIElement>> all = null;
            // Flattens the UI element tree depth-first. VerifyChildElements builds each element's
            // children before they are read, and all is declared first so the lambda can call
            // itself.
            all = e => { e.VerifyChildElements(); return e.ChildElements.Cast<Infragistics.Win.UIElement>().SelectMany(c => new[] { c }.Concat(all(c))); };
            // IsTrailingDay excludes the copy of the date shown in a neighbouring month's grid.
            var day = all(months.UIElement).OfType<Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement>().First(d => d.Date == date && !d.IsTrailingDay);
            // A press at the centre of the day element picks that date, which the day and week
            // views then show.
            Mouse(months, "OnMouseDown", day.Rect.X + day.Rect.Width / 2, day.Rect.Y + day.Rect.Height / 2);
            Assert.Equal(date, dayView.VisibleDays[0].Date);
            // The week view starts on the first day of the week that contains the date, by the
            // calendar's week rules.
            Assert.Equal(dayView.CalendarInfo.GetDateForFirstDayOfWeek(date), this.Find<UltraWeekView>("weekView").FirstVisibleDay.Date);

            // 7:00 to 8:00 in the first owner's column (slot rows 18 pixels high).
            Func<DateTime, int> top = time => Enumerable.Range(0, dayView.Height).First(y => dayView.DateTimeFromPoint(new System.Drawing.Point(58, y)) == time);
            Appointment appointment = dayView.CalendarInfo.Appointments.Add(date.AddHours(7), date.AddHours(8), "Stand-up");
            // Owner OneCalendar places the box in the column that x = 58 falls in.
            appointment.OwnerKey = "OneCalendar";
            var phases = new System.Collections.Generic.List<AppointmentDragPhase>();
            dayView.AppointmentsDragging += (s, e) => phases.Add(e.Phase);
            this.Find<CheckBox>("chkEnterEditMode").Checked = true;
            // Pressing 10 pixels into the 7:00 row and moving 36 pixels (two 18-pixel slots) moves
            // the hour-long box to 8:00–9:00.
            Drag(dayView, 58, top(date.AddHours(7)) + 10, top(date.AddHours(7)) + 46);
            Assert.Equal(date.AddHours(8), appointment.StartDateTime);
            Assert.Equal(date.AddHours(9), appointment.EndDateTime);
            // Distinct collapses the repeated Moving events, leaving the three phases in the order
            // they were first seen.
            Assert.Equal(new[] { AppointmentDragPhase.Beginning, AppointmentDragPhase.Moving, AppointmentDragPhase.Ending }, phases.Distinct().ToArray());

            // Its bottom edge resizes it; the resized handler asks for the subject to be edited in place.
            Drag(dayView, 58, top(date.AddHours(9)) - 2, top(date.AddHours(9)) + 34);
            // Pressing 2 pixels above the 9:00 row grabs the bottom edge, and releasing 34 pixels
            // below that row is 36 pixels, two slots lower. The end moves to 10:00 and the start
            // stays at 8:00.
            Assert.Equal(date.AddHours(8), appointment.StartDateTime);
            Assert.Equal(date.AddHours(10), appointment.EndDateTime);
            // Single requires exactly one TextBox hosted in the day view, the in-place editor
            // opened on the subject.
            Assert.Equal("Stand-up", dayView.Controls.OfType<TextBox>().Single().Text);
        }

        [Fact]
        public void DroppingOnTheList_ShowsTheDraggedAppointmentsWithTheirValues()
        {
            UltraListView list = this.Find<UltraListView>("lvwDropTarget");
            ReadOnlyAppointmentsCollection dragged = this.FirstAppointments(3);
            // The dragging args object itself is the dropped data; the list gets it back out of
            // the DataObject.
            var data = new DataObject(new AppointmentsDraggingEventArgs(dragged, AppointmentDragPhase.Beginning, true));
            var drop = new DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None);
            bool repainted = false;
            list.Invalidated += (s, e) => repainted = true;

            // Calls Control.OnDragDrop directly, so no drag session or DragEnter comes before the
            // drop.
            typeof(Control).GetMethod("OnDragDrop", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(list, new object[] { drop });

            // The list is repainted with the dropped appointments at once.
            Assert.True(repainted);
            Assert.Equal(3, list.Items.Count);
            Assert.Same(dragged[2], list.Items[2].Tag);
            Assert.Equal(dragged[0].Subject, list.Items[0].Value);
            // For the first dragged appointment, the sub-item columns hold, in order, start, end,
            // owner key and a true flag.
            Assert.Equal(new object[] { dragged[0].StartDateTime, dragged[0].EndDateTime, dragged[0].OwnerKey, true }, list.SubItemColumns.Select(c => list.Items[0].SubItems[c].Value));
        }
    }
}
