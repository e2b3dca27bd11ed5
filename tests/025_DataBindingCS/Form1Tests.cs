/*
 * Tests Form1 of a data binding sample, where the scheduleData DataSet feeds an UltraCalendarInfo,
 * an appointments grid, an owners grid and a day view. Each test gets a freshly shown form, and
 * private fields are read through reflection. The tests drive the grids with PerformAction and
 * reflected OnKeyDown and OnMouseDown calls, and drive the calendar with its selection and
 * dialogs. They then check that the DataTable rows, grid rows and calendar appointments stay in
 * step. Modal boxes and dialogs are answered from Application.Idle handlers or a Timer, because
 * the call that opens them does not return until they close.
 */
using System;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DataBinding_CS;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace DataBindingCS.Tests
{
    public class Form1Tests : IDisposable
    {
        private readonly Form1 form = new Form1();

        public Form1Tests()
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
            // GetField returns null for an unknown name, so a misspelled name fails with an
            // exception at GetValue.
            return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        private UltraCalendarInfo Calendar
        {
            get { return this.Field<UltraCalendarInfo>("ultraCalendarInfo1"); }
        }

        private UltraGrid Appointments
        {
            get { return this.Field<UltraGrid>("AppointmentGrid"); }
        }

        /// <summary>Runs the action and answers the message box it shows with the button of the text; returns the box's text.</summary>
        private static string AnswerMessageBoxOf(Action action, string button)
        {
            string text = null;
            EventHandler answer = null;
            answer = (s, e) =>
            {
                // The message box is found by its type's name among open forms. The handler keeps
                // waiting while no such box is visible.
                Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                if (box == null || !box.Visible)
                    return;
                // Unsubscribed before clicking, so the box is answered only once.
                Application.Idle -= answer;
                // The box's text is read from a non-public field of the box.
                text = (string)box.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(box);
                // Ampersands are removed before comparing, because button text can carry a
                // mnemonic marker such as "&Yes".
                box.Controls.OfType<Button>().First(b => b.Text.Replace("&", "") == button).PerformClick();
            };
            Application.Idle += answer;
            try
            {
                action();
            }
            finally
            {
                // Removed in finally even when no box appeared or the action threw, so the handler
                // cannot answer a box in a later test.
                Application.Idle -= answer;
            }
            // Stays null if the action showed no box.
            return text;
        }

        /// <summary>Gives the row the times one cell at a time, the end first where the start moves past the row's end, so that no
        /// step leaves the row ending before it starts (its old times follow the clock).</summary>
        private static void SetTimes(UltraGridRow row, DateTime start, DateTime end)
        {
            // Example: for a row at 10:00–11:00 moved to 14:00–15:00, 14:00 is after the old end,
            // so the end is set to 15:00 first (10:00–15:00) and the start second. For a move to
            // 08:00–09:00 the start goes first (08:00–11:00), then the end.
            bool endFirst = start > (DateTime)row.Cells["EndDateTime"].Value;
            row.Cells[endFirst ? "EndDateTime" : "StartDateTime"].Value = endFirst ? end : start;
            row.Cells[endFirst ? "StartDateTime" : "EndDateTime"].Value = endFirst ? start : end;
            // Commits the edited row to the bound DataTable.
            row.Update();
        }

        [Fact]
        public void Load_BindsTheCalendarAndTheGridsToTheScheduleData()
        {
            // After load, the calendar holds 26 owners and 200 appointments, bar colours are taken
            // from the data, and the grid shows one row per appointment.
            Assert.Equal(26, this.Calendar.Owners.Count);
            Assert.Equal("Zach", this.Calendar.Owners["Zach"].Name);
            Assert.Equal(200, this.Calendar.Appointments.Count);
            Assert.Equal(Color.Yellow, this.Calendar.Appointments[150].BarColor);
            Assert.Equal(Color.Green, this.Calendar.Appointments[0].BarColor);
            Assert.Equal(200, this.Appointments.Rows.Count);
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
            // Measured again after the scroll, as the starting distance the activation must
            // shrink.
            before = dayView.FirstVisibleTimeSlot != null ? dayView.FirstVisibleTimeSlot.StartTime.TimeOfDay : TimeSpan.FromHours(7);
            this.Appointments.ActiveRow = row;

            TimeSpan top = dayView.FirstVisibleTimeSlot.StartTime.TimeOfDay;
            // The new top must be at or before the row's time, and strictly closer than before.
            // For example, with before at 03:00 and the row at 15:00, the top must lie from 03:01
            // to 15:00.
            Assert.InRange(time(row) - top, TimeSpan.Zero, (time(row) - before).Duration() - TimeSpan.FromMinutes(1));
        }

        [Fact]
        public void GridLayouts_OfferTemplateRowsAndTheOwnersDropDown()
        {
            Assert.Equal(AllowAddNew.TemplateOnBottom, this.Appointments.DisplayLayout.Override.AllowAddNew);
            ColumnsCollection columns = this.Appointments.DisplayLayout.Bands[0].Columns;
            // Assert.Same requires the grid to use the form's own drop-down instance as the owner
            // column's value list.
            Assert.Same(this.Field<UltraDropDown>("OwnersDropDown"), columns["OwnerKey"].ValueList);
            Assert.Equal(Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown, columns["OwnerKey"].Style);
            Assert.IsType<UltraCalendarCombo>(columns["EndDateTime"].EditorControl);
        }

        [Fact]
        public void OwnersTemplateRow_GetsANewOwnerKey()
        {
            UltraGrid owners = this.Field<UltraGrid>("OwnersGrid");
            UltraGridRow template = null;
            // Subscribed before rebinding, because the test relies on SetDataBinding raising
            // InitializeTemplateAddRow for the new template row.
            owners.InitializeTemplateAddRow += (s, e) => template = e.TemplateAddRow;
            owners.SetDataBinding(this.Field<DataSet>("scheduleData"), "Owners");
            // The new key is the Owner resource string followed by 1.
            Assert.Equal(global::DataBinding_CS.Properties.Resources.Owner + "1", template.Cells["Key"].Value);
        }

        [Fact]
        public void TypingANameInTheOwnersAddRow_AddsAnOwner()
        {
            UltraGrid owners = this.Field<UltraGrid>("OwnersGrid");
            DataTable table = this.Field<DataSet>("scheduleData").Tables["Owners"];
            int count = table.Rows.Count;
            Rectangle cell = owners.Rows.TemplateAddRow.Cells["Name"].GetUIElement(null, null).Rect;
            // A press 5 pixels inside the template row's Name cell puts that cell into edit mode.
            // The only TextBox child is then the cell's editor.
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(owners, new object[] { new MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0) });
            owners.Controls.OfType<TextBox>().Single().Text = "Neu";
            // Leaving edit mode writes the typed text into the cell.
            owners.PerformAction(UltraGridAction.ExitEditMode);
            // The new row is committed when it is left.
            owners.ActiveRow.Update();
            // The new owner is added as the table's last row.
            Assert.Equal(count + 1, table.Rows.Count);
            Assert.Equal("Neu", table.Rows[count]["Name"]);
        }

        [Fact]
        public void DownFromTheLastAppointmentIntoTheAddRow_AndTyping_AddsAnAppointment()
        {
            DataTable table = this.Field<DataSet>("scheduleData").Tables["Appointments"];
            this.Appointments.Focus();
            // Row 199 is the last of the 200 data rows, so Down leaves the data rows for the
            // template add row.
            this.Appointments.ActiveCell = this.Appointments.Rows[199].Cells["Subject"];
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Appointments, new object[] { new KeyEventArgs(Keys.Down) });
            Assert.Same(this.Appointments.Rows.TemplateAddRow, this.Appointments.ActiveRow);
            // The template row starts with no owner.
            Assert.Equal(DBNull.Value, this.Appointments.ActiveRow.Cells["OwnerKey"].Value);

            this.Appointments.PerformAction(UltraGridAction.EnterEditMode);
            this.Appointments.Controls.OfType<TextBox>().Single().Text = "Meeting";
            this.Appointments.PerformAction(UltraGridAction.ExitEditMode);
            this.Appointments.ActiveRow.Update();

            // The typed subject must reach the DataTable as row 200 and the calendar as
            // appointment 200.
            Assert.Equal(201, table.Rows.Count);
            Assert.Equal("Meeting", table.Rows[200]["Subject"]);
            Assert.Equal("Meeting", this.Calendar.Appointments[200].Subject);
        }

        [Fact]
        public void TabFromADescriptionIntoTheAllDayEventBox_LeavesItUnticked()
        {
            UltraGridRow row = this.Appointments.Rows[1];
            this.Appointments.ActiveCell = row.Cells["Description"];
            this.Appointments.PerformAction(UltraGridAction.EnterEditMode);
            TextBox box = this.Appointments.Controls.OfType<TextBox>().Single();
            // Tab is sent to the cell's editor TextBox, not to the grid, as a key typed while
            // editing would be.
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(box, new object[] { new KeyEventArgs(Keys.Tab) });

            Assert.Same(row.Cells["AllDayEvent"], this.Appointments.ActiveCell);
            // Arriving by Tab must not tick the box. The value is compared as a boxed false.
            Assert.Equal(false, row.Cells["AllDayEvent"].Value);
        }

        [Fact]
        public void DownRightAfterEnterInANewAppointment_CommitsItAndGoesToTheAddRow()
        {
            DataTable table = this.Field<DataSet>("scheduleData").Tables["Appointments"];
            this.Appointments.ActiveCell = this.Appointments.Rows.TemplateAddRow.Cells["Subject"];
            this.Appointments.PerformAction(UltraGridAction.EnterEditMode);
            TextBox box = this.Appointments.Controls.OfType<TextBox>().Single();
            box.Text = "Meeting A";
            MethodInfo onKeyDown = typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic);
            // Enter goes to the editor and Down to the grid, one right after the other.
            onKeyDown.Invoke(box, new object[] { new KeyEventArgs(Keys.Enter) });
            onKeyDown.Invoke(this.Appointments, new object[] { new KeyEventArgs(Keys.Down) });

            Assert.Same(this.Appointments.Rows.TemplateAddRow, this.Appointments.ActiveRow);
            // The new appointment becomes row 201, and Down still ends on the template row.
            Assert.Equal(201, this.Appointments.Rows.Count);
            Assert.Equal("Meeting A", table.Rows[200]["Subject"]);
        }

        [Fact]
        public void ActivatingAnAppointmentRow_SelectsItsAppointment()
        {
            this.Appointments.ActiveRow = this.Appointments.Rows[120];
            // BindingListIndex ties the selected appointment to data row 120.
            Assert.Equal(120, this.Calendar.SelectedAppointments.Single().BindingListIndex);
        }

        [Fact]
        public void ActivatingASeriesRow_SelectsItsOccurrence_AndShowsItsDate()
        {
            UltraDayView dayView = this.Field<UltraDayView>("ultraDayView1");
            // True when the day view shows the date's day.
            Func<DateTime, bool> shown = d => dayView.VisibleDays.Cast<VisibleDay>().Any(v => v.Date == d.Date);
            // The first ten rows are the daily series; take one whose date the day view does not show.
            UltraGridRow row = this.Appointments.Rows.Cast<UltraGridRow>().Take(10).First(r => !shown((DateTime)r.Cells["StartDateTime"].Value));
            DateTime start = (DateTime)row.Cells["StartDateTime"].Value;
            this.Appointments.ActiveRow = row;

            Assert.True(shown(start));
            Appointment selected = this.Calendar.SelectedAppointments.Cast<Appointment>().Single();
            // The selected appointment is an occurrence whose series root is the row's item, and
            // it falls on the row's start time.
            Assert.Equal(row.ListIndex, selected.RecurringAppointmentRoot.BindingListIndex);
            Assert.Equal(start, selected.StartDateTime);
        }

        [Fact]
        public void SelectingAnAppointment_MovesTheGridToItsRow()
        {
            // As a click in a view does, the selection (the active first row's occurrence) is cleared first.
            this.Calendar.SelectedAppointments.Clear();
            this.Calendar.SelectedAppointments.Add(this.Calendar.Appointments[55]);
            Assert.Equal(55, this.Appointments.ActiveRow.ListIndex);
            // After the grid follows the selection, its AfterRowActivate event must still be
            // enabled.
            Assert.True(this.Appointments.EventManager.IsEnabled(GridEventIds.AfterRowActivate));
        }

        [Fact]
        public void AnAppointmentSavedFromTheDayViewsDialog_GetsARow_AndDeletingItInTheViewRemovesTheRow()
        {
            DataTable table = this.Field<DataSet>("scheduleData").Tables["Appointments"];
            EventHandler answer = null;
            answer = (s, e) =>
            {
                // The dialog is the visible open form that has a control named save. The handler
                // waits until one appears.
                Form dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Visible && f.Controls.ContainsKey("save"));
                if (dialog == null)
                    return;
                Application.Idle -= answer;
                // Fills the subject and saves, which closes the dialog and lets
                // DisplayAppointmentDialog return.
                dialog.Controls["subject"].Text = "Dentist";
                ((Button)dialog.Controls["save"]).PerformClick();
            };
            Application.Idle += answer;
            this.Calendar.DisplayAppointmentDialog(DateTime.Today.AddHours(9), DateTime.Today.AddHours(10), false);

            Assert.Equal(201, this.Appointments.Rows.Count);
            Assert.Equal("Dentist", table.Rows[200]["Subject"]);
            // The saved appointment becomes table row 200 with the dialog's 09:00 start.
            Assert.Equal(DateTime.Today.AddHours(9), table.Rows[200]["StartDateTime"]);

            // As a click in a view does, the selection (the active first row's occurrence) is cleared first.
            this.Calendar.SelectedAppointments.Clear();
            this.Calendar.SelectedAppointments.Add(this.Calendar.Appointments[200]);
            // Delete sent to the day view removes the selected appointment. Both the table and the
            // grid must drop its row.
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Field<UltraDayView>("ultraDayView1"), new object[] { new KeyEventArgs(Keys.Delete) });
            Assert.Equal(200, table.Rows.Count);
            Assert.Equal(200, this.Appointments.Rows.Count);
        }

        [Fact]
        public void ChangingASeriesRowsTimes_MovesItsOccurrences()
        {
            // The series' recurrence dialog is opened and accepted as it is (the pattern keeps the series' times), then the row is
            // given 14:00-15:00 in the grid.
            Appointment series = this.Calendar.Appointments[0];
            // Polls every 50 ms until the recurrence dialog is open. It then stops and clicks OK,
            // which lets the reflected call below return.
            Timer timer = new Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                RecurrenceDialog2007 dialog = Application.OpenForms.OfType<RecurrenceDialog2007>().FirstOrDefault();
                if (dialog == null)
                    return;
                timer.Stop();
                ((Button)dialog.Controls.Find("OK", true).Single()).PerformClick();
            };
            timer.Start();
            typeof(UltraCalendarInfo).GetMethod("DisplayAppointmentRecurrenceDialog", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Calendar, new object[] { series });
            DateTime day = series.StartDateTime.Date;
            UltraGridRow row = this.Appointments.Rows[0];
            SetTimes(row, day.AddHours(14), day.AddHours(15));

            // GetShownAppointments is a non-public method, called here for the ten days from the
            // series' first date.
            System.Collections.Generic.List<Appointment> shown = (System.Collections.Generic.List<Appointment>)typeof(UltraCalendarInfo).GetMethod("GetShownAppointments", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.Calendar, new object[] { day, day.AddDays(10) });
            Appointment[] occurrences = shown.Where(a => a.RecurringAppointmentRoot != null && a.RecurringAppointmentRoot.BindingListIndex == 0).ToArray();
            // Exactly ten occurrences of the first row's series fall in that span, and each must
            // run from 14:00 to 15:00.
            Assert.Equal(10, occurrences.Length);
            Assert.All(occurrences, a => Assert.Equal(new[] { 14, 15 }, new[] { a.StartDateTime.Hour, a.EndDateTime.Hour }));
        }

        [Fact]
        public void AnAppointmentStartingAboveTheFirstSlot_IsCutOffUnderTheDayHeaders()
        {
            // The row is given 08:00-11:00 in the grid and the view scrolled to 09:00: the appointment starts above the first slot.
            UltraDayView dayView = this.Field<UltraDayView>("ultraDayView1");
            UltraGridRow row = this.Appointments.Rows[20];
            this.Appointments.ActiveRow = row;
            DateTime day = ((DateTime)row.Cells["StartDateTime"].Value).Date;
            SetTimes(row, day.AddHours(8), day.AddHours(11));
            this.Calendar.SelectedAppointments.Clear();
            // The view scrolls to 23:00 first, so the scroll to 09:00 comes from later in the day.
            dayView.EnsureTimeSlotVisible(day.AddHours(23), true);
            dayView.EnsureTimeSlotVisible(day.AddHours(9), true);
            Appointment appointment = this.Calendar.Appointments[20];
            Rectangle box = (Rectangle)typeof(ControlWithActivityBase).GetMethod("AppointmentBounds", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(dayView, new object[] { appointment });
            // A rectangle top above 10 pixels means the appointment starts above the first visible
            // slot.
            Assert.True(box.Top < 10);

            using (Bitmap picture = new Bitmap(dayView.Width, dayView.Height))
            {
                // Renders the view into a bitmap. Along the pixel row at y = 10, inside the
                // appointment's rectangle less one pixel at each side, no pixel may be
                // LightSteelBlue.
                dayView.DrawToBitmap(picture, new Rectangle(Point.Empty, picture.Size));
                for (int x = box.Left + 1; x < box.Right - 1; x++)
                    Assert.NotEqual(Color.LightSteelBlue.ToArgb(), picture.GetPixel(x, 10).ToArgb());
            }
        }

        [Fact]
        public void AnAppointmentRowWithoutTimes_CanBeMendedFromTheMessage()
        {
            DataTable table = this.Field<DataSet>("scheduleData").Tables["Appointments"];
            DataRow bad = table.NewRow();
            // A row with no subject and no times, which the form reports when it is added.
            bad["Subject"] = DBNull.Value;
            bad["StartDateTime"] = DBNull.Value;
            bad["EndDateTime"] = DBNull.Value;

            // Adding the row shows a message box, which is answered Yes. The box's text is kept
            // for the check below.
            string message = AnswerMessageBoxOf(() => table.Rows.Add(bad), "Yes");

            Assert.Equal(global::DataBinding_CS.Properties.Resources.AddFailed, message);
            Appointment mended = this.Calendar.Appointments.Single(a => a.BindingListObject is DataRowView && ((DataRowView)a.BindingListObject).Row == bad);
            Assert.Equal(global::DataBinding_CS.Properties.Resources.ErrorAppointment, mended.Subject);
            // The appointment bound to the added row gets the ErrorAppointment subject and an end
            // one hour after its start.
            Assert.Equal(mended.StartDateTime.AddHours(1), mended.EndDateTime);
        }
    }

    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSample_AndEndsWhenItCloses()
        {
            Form1 shown = null;
            EventHandler closeWhenShown = null;
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<Form1>().FirstOrDefault();
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            // Here Main is a non-public static method of Form1 itself and is invoked with no
            // arguments.
            typeof(Form1).GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            Assert.True(shown.IsDisposed);
        }
    }
}
