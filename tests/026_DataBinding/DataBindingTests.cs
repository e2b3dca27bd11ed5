/*
 * Tests the DataBinding sample form by opening it for each test and reading its private controls
 * and data set by reflection. Tests drive the form through grid activation, calendar selection,
 * raised events and invoked protected handlers. Many of them change one side (a grid, the calendar
 * info or a data table) and check that the bound side followed. ProgramTests runs the program's
 * Main on the test thread and closes the form from an Application.Idle handler, so that Main
 * returns.
 */
using System;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace DataBinding.Tests
{
    public class DataBindingTests : IDisposable
    {
        /// <summary>
        /// A new form for each test, since xUnit creates a fresh instance of the class per test;
        /// the constructor shows the form and Dispose closes it.
        /// </summary>
        private readonly global::DataBinding.DataBinding form = new global::DataBinding.DataBinding();

        public DataBindingTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Field<T>(string name)
        {
            // Reads a private instance field of the form by name; an unknown name makes GetField
            // return null, so the GetValue call throws.
            return (T)typeof(global::DataBinding.DataBinding).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        internal UltraCalendarInfo Calendar
        {
            get { return this.Field<UltraCalendarInfo>("ultraCalendarInfo1"); }
        }

        internal UltraGrid Appointments
        {
            get { return this.Field<UltraGrid>("AppointmentGrid"); }
        }

        private UltraGrid Owners
        {
            get { return this.Field<UltraGrid>("OwnersGrid"); }
        }

        /// <summary>
        /// Runs an event's handlers directly by reading the private delegate field named eventName.
        /// The field is looked up on the control's own runtime type, so it must be declared there
        /// under that name. It throws when the field is missing or holds no handler, because the
        /// value is then null.
        /// </summary>
        private static void Raise(object control, string eventName, EventArgs e)
        {
            Delegate handlers = (Delegate)control.GetType().GetField(eventName, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(control);
            handlers.DynamicInvoke(control, e);
        }

        [Fact]
        public void Load_BindsTheCalendarAndTheGridsToTheScheduleData()
        {
            // The counts come from the sample's schedule data: 26 owners and 200 appointments,
            // which must match the row counts of the two grids.
            Assert.Equal(26, this.Calendar.Owners.Count);
            Assert.Equal("Andrew", this.Calendar.Owners["Andrew"].Name);
            Assert.Equal(200, this.Calendar.Appointments.Count);
            // The first ten appointments have a green bar and the rest a yellow one. Index 3,
            // among the first ten, recurs daily, while index 10, the first of the rest, has no
            // recurrence.
            Assert.All(this.Calendar.Appointments.Skip(10), a => Assert.Equal(Color.Yellow, a.BarColor));
            Assert.All(this.Calendar.Appointments.Take(10), a => Assert.Equal(Color.Green, a.BarColor));
            Assert.Equal(200, this.Appointments.Rows.Count);
            Assert.Equal(26, this.Owners.Rows.Count);
            Assert.Equal(RecurrencePatternFrequency.Daily, this.Calendar.Appointments[3].Recurrence.PatternFrequency);
            Assert.Null(this.Calendar.Appointments[10].Recurrence);
        }

        [Fact]
        public void AppointmentGridLayout_UsesTheOwnersDropDownAndTheDefaults()
        {
            ColumnsCollection columns = this.Appointments.DisplayLayout.Bands[0].Columns;
            Assert.Same(this.Field<UltraDropDown>("OwnersDropDown"), columns["OwnerKey"].ValueList);
            Assert.Equal(Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList, columns["OwnerKey"].Style);
            Assert.Equal(global::DataBinding.Properties.Resources.NewAppointment, columns["Subject"].DefaultCellValue);
            Assert.IsType<UltraCalendarCombo>(columns["StartDateTime"].EditorComponent);
            Assert.Equal(AllowAddNew.FixedAddRowOnTop, this.Appointments.DisplayLayout.Override.AllowAddNew);
            // GetText takes the index by ref, so it needs a variable, and the field below serves
            // as one; the check is that the drop-down shows the key Andrew as the text Andrew.
            Assert.Equal("Andrew", columns["OwnerKey"].ValueList.GetText("Andrew", ref this.index));
        }

        /// <summary>
        /// Serves only as the ref target for GetText above; its value is never checked.
        /// </summary>
        private int index;

        [Fact]
        public void OwnersGridLayout_HidesAllPropertiesAndLocksTheKey()
        {
            ColumnsCollection columns = this.Owners.DisplayLayout.Bands[0].Columns;
            Assert.True(columns["AllProperties"].Hidden);
            Assert.Equal(Activation.NoEdit, columns["Key"].CellActivation);
        }

        [Fact]
        public void OwnersTemplateAddRow_GetsTheNextOwnerKey()
        {
            // Keeps the template add row each time InitializeTemplateAddRow fires.
            UltraGridRow template = null;
            this.Owners.InitializeTemplateAddRow += (s, e) => template = e.TemplateAddRow;
            // Switching to a bottom template and binding again makes the grid set up its template
            // row again. Each binding advances the generated key, giving the Owner resource
            // followed by 0 and then by 1.
            this.Owners.DisplayLayout.Override.AllowAddNew = AllowAddNew.TemplateOnBottom;
            this.Owners.SetDataBinding(this.Field<DataSet>("_scheduleData"), "Owners");
            Assert.Equal(global::DataBinding.Properties.Resources.Owner + "0", template.Cells["Key"].Value);
            this.Owners.SetDataBinding(this.Field<DataSet>("_scheduleData"), "Owners");
            Assert.Equal(global::DataBinding.Properties.Resources.Owner + "1", template.Cells["Key"].Value);
        }

        [Fact]
        public void ActivatingAnAppointmentRow_SelectsItsDayAndAppointment()
        {
            // Activating the row must select its start date and exactly one appointment, the one
            // bound to list index 42.
            UltraGridRow row = this.Appointments.Rows[42];
            this.Appointments.ActiveRow = row;

            DateTime start = (DateTime)row.Cells["StartDateTime"].Value;
            Assert.Equal(start.Date, this.Calendar.SelectedDateRanges[0].StartDate);
            Assert.Equal(1, this.Calendar.SelectedAppointments.Count);
            Assert.Equal(42, this.Calendar.SelectedAppointments[0].BindingListIndex);
            // The AfterSelectedAppointmentsChange event must still be enabled once the activation
            // is over.
            Assert.True(this.Calendar.EventManager.IsEnabled(CalendarInfoEventIds.AfterSelectedAppointmentsChange));
        }

        [Fact]
        public void ActivatingARecurringRow_ShowsItsDate_AndSelectsItsOccurrence()
        {
            UltraDayView dayView = this.Field<UltraDayView>("ultraDayView1");
            Func<DateTime, bool> shown = d => dayView.VisibleDays.Cast<VisibleDay>().Any(v => v.Date == d.Date);
            // The first ten rows are the daily series; take one whose date the day view does not show.
            UltraGridRow row = this.Appointments.Rows.Cast<UltraGridRow>().Take(10).First(r => !shown((DateTime)r.Cells["StartDateTime"].Value));
            DateTime start = (DateTime)row.Cells["StartDateTime"].Value;
            this.Appointments.ActiveRow = row;

            Assert.True(shown(start));
            Assert.Equal(1, this.Calendar.SelectedAppointments.Count);
            // For a recurring row, the selected appointment is an occurrence: its root is bound to
            // the row's list index, and it starts at the row's own start time.
            Assert.Equal(row.ListIndex, this.Calendar.SelectedAppointments[0].RecurringAppointmentRoot.BindingListIndex);
            Assert.Equal(start, this.Calendar.SelectedAppointments[0].StartDateTime);
        }

        [Fact]
        public void SelectingAnAppointmentInView_LeavesTheDayViewWhereItIs()
        {
            UltraDayView dayView = this.Field<UltraDayView>("ultraDayView1");
            DataTable table = this.Field<DataSet>("_scheduleData").Tables["Appointments"];
            DataRow dentist = table.NewRow();
            dentist["Subject"] = "Dentist";
            // This 09:00-09:30 appointment for today is bound as calendar appointment 200, after
            // the loaded ones at indexes 0-199.
            dentist["StartDateTime"] = DateTime.Today.AddHours(9);
            dentist["EndDateTime"] = DateTime.Today.AddHours(9.5);
            table.Rows.Add(dentist);
            // The view is scrolled to 08:00 (from the evening): the dentist's 09:00 shows.
            dayView.EnsureTimeSlotVisible(DateTime.Today.AddHours(23), true);
            dayView.EnsureTimeSlotVisible(DateTime.Today.AddHours(8), true);
            // The first visible slot is kept, so the test can check that selecting the appointment
            // leaves the view unscrolled.
            TimeSlot top = dayView.FirstVisibleTimeSlot;
            // As a click on it does: the appointment is selected and the grid goes to its row.
            this.Calendar.SelectedAppointments.Clear();
            this.Calendar.SelectedAppointments.Add(this.Calendar.Appointments[200]);

            Assert.Equal(200, this.Appointments.ActiveRow.ListIndex);
            Assert.Same(top, dayView.FirstVisibleTimeSlot);
        }

        [Fact]
        public void SelectingAnAppointment_ActivatesItsRow()
        {
            Appointment appointment = this.Calendar.Appointments[77];
            // As a click in a view does, the selection (the active first row's occurrence) is cleared first.
            this.Calendar.SelectedAppointments.Clear();
            this.Calendar.SelectedAppointments.Add(appointment);

            Assert.Equal(77, this.Appointments.ActiveRow.ListIndex);
            Assert.Same(appointment, this.Calendar.SelectedAppointments[0]);
            // BeforeRowActivate must be enabled again once the selection has moved the grid to the
            // row.
            Assert.True(this.Appointments.EventManager.IsEnabled(GridEventIds.BeforeRowActivate));
        }

        [Fact]
        public void TypingASubjectInTheAddRowOnTop_AddsAnAppointmentWithTheDefaults()
        {
            DataTable table = this.Field<DataSet>("_scheduleData").Tables["Appointments"];
            // The click lands 5 pixels inside the top-left corner of the add row's Subject cell.
            // It is expected to open the cell for editing in a TextBox child, and Single throws
            // unless there is exactly one.
            Rectangle cell = this.Appointments.Rows.TemplateAddRow.Cells["Subject"].GetUIElement(null, null).Rect;
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Appointments, new object[] { new MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0) });
            this.Appointments.Controls.OfType<TextBox>().Single().Text = "Dentist";
            this.Appointments.PerformAction(UltraGridAction.ExitEditMode);
            // Moving to row 0 leaves the add row, and the new row is then expected in the table as
            // row 200.
            this.Appointments.ActiveRow = this.Appointments.Rows[0];

            Assert.Equal(201, table.Rows.Count);
            Assert.Equal("Dentist", table.Rows[200]["Subject"]);
            // AllDayEvent is false although it was never typed, so a default must be filled into
            // the new row.
            Assert.Equal(false, table.Rows[200]["AllDayEvent"]);
            Assert.Equal("Dentist", this.Calendar.Appointments[200].Subject);
        }

        [Fact]
        public void ChangingAnOwnersVisibleCell_ShowsOrHidesTheOwner()
        {
            // The owner in row 4 is checked under the key Edward; clearing its Visible cell must
            // hide that owner in the calendar.
            UltraGridRow row = this.Owners.Rows[4];
            this.Owners.ActiveRow = row;
            UltraGridCell visible = row.Cells["Visible"];
            visible.Value = false;
            Raise(this.Owners, "CellChange", new CellEventArgs(visible));
            Assert.False(this.Calendar.Owners["Edward"].Visible);
        }

        [Fact]
        public void ActivatingAnAppointmentRowOutOfView_ScrollsTheDayViewToItsTime()
        {
            UltraDayView dayView = this.Field<UltraDayView>("ultraDayView1");
            // The view opens at 07:00 until it is scrolled.
            TimeSpan before = dayView.FirstVisibleTimeSlot != null ? dayView.FirstVisibleTimeSlot.StartTime.TimeOfDay : TimeSpan.FromHours(7);
            Func<UltraGridRow, TimeSpan> time = r => ((DateTime)r.Cells["StartDateTime"].Value).TimeOfDay;
            // The data's times follow the clock: take the appointment farthest in the day from the view's first slot.
            UltraGridRow row = this.Appointments.Rows.Cast<UltraGridRow>().Where(r => r.Cells["Recurrence"].Value == DBNull.Value).OrderByDescending(r => (time(r) - before).Duration()).First();
            // Showing the time half a day from the row's puts the row out of view whatever the clock.
            dayView.EnsureTimeSlotVisible(DateTime.Today.Add(time(row)).AddHours(12), true);
            // The first slot is read again after the scroll, and this reading is the baseline that
            // the activation must improve on.
            before = dayView.FirstVisibleTimeSlot != null ? dayView.FirstVisibleTimeSlot.StartTime.TimeOfDay : TimeSpan.FromHours(7);
            this.Appointments.ActiveRow = row;

            TimeSpan top = dayView.FirstVisibleTimeSlot.StartTime.TimeOfDay;
            // The new first slot must be at or before the row's time, and at least a minute closer
            // to it than before. For example, with the row at 14:00 and the view at 02:00, the top
            // must land between 02:01 and 14:00.
            Assert.InRange(time(row) - top, TimeSpan.Zero, (time(row) - before).Duration() - TimeSpan.FromMinutes(1));
        }

        [Fact]
        public void UntickingAnOwnersVisibleBox_RedrawsTheDayViewAtOnce()
        {
            UltraDayView dayView = this.Field<UltraDayView>("ultraDayView1");
            // Paints that are already pending run first, so a Paint caught afterwards comes after
            // the box is unticked.
            Application.DoEvents();
            bool painted = false;
            dayView.Paint += (sender, e) => painted = true;
            UltraGridRow row = this.Owners.Rows[2];
            this.Owners.ActiveRow = row;
            row.Cells["Visible"].Value = false;
            Raise(this.Owners, "CellChange", new CellEventArgs(row.Cells["Visible"]));
            // Lets a queued paint run before the flag is checked.
            Application.DoEvents();
            Assert.True(painted);
        }

        [Fact]
        public void ClickingAnOwnerKeyCell_OpensTheOwnersList_AndTakesThePickedOwner()
        {
            UltraGridCell cell = this.Appointments.Rows[5].Cells["OwnerKey"];
            this.Appointments.ActiveCell = cell;
            this.Appointments.PerformAction(UltraGridAction.EnterEditMode);
            // In edit mode, the OwnerKey cell shows a single ComboBox child that holds all 26
            // owners.
            ComboBox list = this.Appointments.Controls.OfType<ComboBox>().Single();
            Assert.Equal(26, list.Items.Count);

            list.SelectedIndex = 2;
            // Setting SelectedIndex in code does not raise SelectionChangeCommitted, so its
            // protected handler is invoked, as a user's pick would raise it.
            typeof(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(list, new object[] { EventArgs.Empty });
            this.Appointments.PerformAction(UltraGridAction.ExitEditMode);
            // The item at index 2 is expected to be Chris, the value the cell takes on leaving
            // edit mode.
            Assert.Equal("Chris", cell.Value);
        }

        [Fact]
        public void ScrollingTheAppointments_KeepsTheHeadersAndTheAddRowInView()
        {
            Rectangle header = this.Appointments.DisplayLayout.Bands[0].Columns["Subject"].Header.GetUIElement().Rect;
            Rectangle addRow = this.Appointments.Rows.TemplateAddRow.GetUIElement().Rect;
            Rectangle first = this.Appointments.Rows[0].GetUIElement().Rect;
            // One wheel notch downward, at a point inside the grid.
            typeof(Control).GetMethod("OnMouseWheel", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Appointments, new object[] { new MouseEventArgs(MouseButtons.None, 0, 50, 100, -120) });

            // One notch moves the rows by three, so row 3 now sits where row 0 was, while the
            // header and the fixed add row on top keep their places.
            Assert.Equal(first.Y, this.Appointments.Rows[3].GetUIElement().Rect.Y);
            Assert.Equal(header, this.Appointments.DisplayLayout.Bands[0].Columns["Subject"].Header.GetUIElement().Rect);
            Assert.Equal(addRow, this.Appointments.Rows.TemplateAddRow.GetUIElement().Rect);
        }

        [Fact]
        public void AnOwnerRowWithATakenKey_IsReportedInAMessage()
        {
            string message = null;
            EventHandler close = null;
            // Runs on each idle until a message box form is open and visible. It then unhooks
            // itself, keeps the box's text from its private field and closes the box, so the code
            // that showed it can go on.
            close = (s, e) =>
            {
                Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                if (box == null || !box.Visible)
                    return;
                Application.Idle -= close;
                message = (string)box.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(box);
                box.Close();
            };
            Application.Idle += close;
            try
            {
                // The key Bob counts as taken, so this row is expected to bring up the
                // OwnerErrorMessage with Bob filled in.
                this.Field<DataSet>("_scheduleData").Tables["Owners"].Rows.Add("Bob", DBNull.Value, DBNull.Value, true);
            }
            finally
            {
                // Unhooks the handler even when no box appeared or Add threw, so it cannot act
                // during later tests.
                Application.Idle -= close;
            }
            Assert.Equal(string.Format(global::DataBinding.Properties.Resources.OwnerErrorMessage, "Bob"), message);
        }
    }

    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSample_AndEndsWhenItCloses()
        {
            global::DataBinding.DataBinding shown = null;
            EventHandler closeWhenShown = null;
            // Closes the first DataBinding form once it is visible, unhooking itself first so that
            // it runs only once.
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<global::DataBinding.DataBinding>().FirstOrDefault();
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            // Main is found by name as a non-public static method of DataBinding.Program and run
            // on this thread; the asserts run only after Main returns.
            typeof(global::DataBinding.DataBinding).Assembly.GetType("DataBinding.Program").GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            // IsDisposed shows that the form was closed, not just hidden.
            Assert.True(shown.IsDisposed);
        }
    }
}
