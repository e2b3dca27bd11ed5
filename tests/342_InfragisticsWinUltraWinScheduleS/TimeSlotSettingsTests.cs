/*
 * Exercises the schedule sample's main form and its owner time slot settings dialog. Most tests go
 * through RunSettings, which copies the main form's OneCalendar owner into the dialog with private
 * CreateOwner, stores the original and the copy in private fields, calls InitializeUI with a mode
 * and shows the dialog without a modal loop. It then passes the dialog, the copy and the original
 * to the check. DragSlots supplies mouse input through protected OnMouse calls.
 * AnswerNextMessageBox answers message boxes from an Application.Idle handler and must be called
 * before the click that opens a box, because the box runs its own loop and blocks the test until
 * it is answered. Edits land on the copy, and only a closing answered Yes copies them to the
 * original owner.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.Samples;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace InfragisticsWinUltraWinScheduleS342.Tests
{
    public class TimeSlotSettingsTests
    {
        const BindingFlags Instance = BindingFlags.NonPublic | BindingFlags.Instance;

        /// <summary>
        /// Uses owner's runtime type, so it finds only fields declared on that exact class.
        /// </summary>
        static T Field<T>(object owner, string name)
        {
            return (T)owner.GetType().GetField(name, Instance).GetValue(owner);
        }

        /// <summary>
        /// Finds an instance or static method by name on owner's runtime type. If the name is
        /// overloaded, GetMethod throws AmbiguousMatchException.
        /// </summary>
        static object Call(object owner, string method, params object[] args)
        {
            return owner.GetType().GetMethod(method, Instance | BindingFlags.Static).Invoke(owner, args);
        }

        // Answers the next message box (Mono's message box is a form with one button per answer), handing its text to shown.
        static void AnswerNextMessageBox(string answer, Action<string> shown = null)
        {
            // Declared as null first so that the lambda can refer to itself and detach from
            // Application.Idle.
            EventHandler idle = null;
            idle = (s, e) =>
            {
                // Runs on every idle pass and does nothing until a visible message box form
                // exists, so the handler can stay attached through several idle passes.
                Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm" && f.Visible);
                if (box == null)
                    return;
                // Ampersands are stripped from the button texts before comparing, so a caption
                // with a mnemonic marker such as "&Yes" still matches "Yes".
                Button button = box.Controls.OfType<Button>().FirstOrDefault(b => b.Text.Replace("&", "") == answer);
                if (button == null)
                    return;
                // Detaches before clicking so that a later message box is not answered by this
                // handler too.
                Application.Idle -= idle;
                if (shown != null)
                    shown((string)box.GetType().GetField("msgbox_text", Instance).GetValue(box));
                button.PerformClick();
            };
            Application.Idle += idle;
        }

        // Drags over the day view's slots from the first time to the second (its slot grid starts at 7:00 below a 20 pixel header, 18 pixels a slot).
        static void DragSlots(UltraDayView dayView, TimeSpan from, TimeSpan to)
        {
            int minutes = (int)dayView.TimeSlotInterval;
            // Integer division truncates to whole slots. With 30-minute slots, 9:00 is 120 / 30 =
            // 4 slots down, so y = 20 + 72 + 5 = 97, and 10:30 is 7 slots down, so y = 151. A time
            // of 9:10 also lands in slot 4.
            Func<TimeSpan, Point> at = t => new Point(60, 20 + (int)((t - TimeSpan.FromHours(7)).TotalMinutes / minutes) * 18 + 5);
            MethodInfo down = typeof(Control).GetMethod("OnMouseDown", Instance);
            MethodInfo move = typeof(Control).GetMethod("OnMouseMove", Instance);
            MethodInfo up = typeof(Control).GetMethod("OnMouseUp", Instance);
            Point a = at(from), b = at(to);
            down.Invoke(dayView, new object[] { new MouseEventArgs(MouseButtons.Left, 1, a.X, a.Y, 0) });
            // A move with click count 0 between the down and the up makes the gesture a drag
            // across every slot from a to b.
            move.Invoke(dayView, new object[] { new MouseEventArgs(MouseButtons.Left, 0, b.X, b.Y, 0) });
            up.Invoke(dayView, new object[] { new MouseEventArgs(MouseButtons.Left, 1, b.X, b.Y, 0) });
        }

        // The settings dialog for the main form's first calendar on a Monday, shown without its modal loop (ShowMe's steps).
        static void RunSettings(Action<frmOwnerTimeSlotSettings, Owner, Owner> check, frmOwnerTimeSlotSettings.DialogMode mode = frmOwnerTimeSlotSettings.DialogMode.WorkingHours)
        {
            frmMain main = new frmMain();
            frmOwnerTimeSlotSettings settings = new frmOwnerTimeSlotSettings();
            try
            {
                UltraDayView mainDayView = Field<UltraDayView>(main, "dayView");
                Owner original = Field<UltraCalendarInfo>(main, "calendarInfo").Owners["OneCalendar"];
                UltraDayView dayView = Field<UltraDayView>(settings, "dayView");
                // Hides the dialog's unassigned owner and clears its owners so that the view has
                // no owner of its own before the copy is made.
                dayView.CalendarInfo.Owners.UnassignedOwner.Visible = false;
                dayView.CalendarInfo.Owners.Clear();
                Owner copy = (Owner)Call(settings, "CreateOwner", original, dayView.CalendarInfo, dayView.CalendarLook);
                typeof(frmOwnerTimeSlotSettings).GetField("originalOwner", Instance).SetValue(settings, original);
                typeof(frmOwnerTimeSlotSettings).GetField("_owner", Instance).SetValue(settings, copy);
                // The fixed date falls on a Monday, which the tests rely on when they read the
                // Monday settings.
                Call(settings, "InitializeUI", new DateTime(2024, 3, 4), mode, mainDayView);
                // Show, not ShowDialog, so the dialog is visible while control comes straight back
                // to the check.
                settings.Show();
                check(settings, copy, original);
            }
            finally
            {
                // Dispose releases the dialog that was shown without a modal loop, and main.Close
                // then closes the main form.
                settings.Dispose();
                main.Close();
            }
        }

        [Fact]
        public void Main_Load_ShowsTwoCalendarsInTheDayViewAndTimeline()
        {
            frmMain main = new frmMain();
            try
            {
                main.Show();
                UltraCalendarInfo info = Field<UltraCalendarInfo>(main, "calendarInfo");
                // The owner names must appear in this order, and the unassigned owner must be
                // hidden.
                Assert.Equal(new[] { "One Calendar", "Another Calendar" }, info.Owners.Select(o => o.Name).ToArray());
                Assert.False(info.Owners.UnassignedOwner.Visible);
                UltraDayView dayView = Field<UltraDayView>(main, "dayView");
                Assert.Equal(DayViewGroupingStyle.GroupByOwners, dayView.GroupingStyle);
                Assert.Same(info, Field<UltraTimelineView>(main, "timelineView").CalendarInfo);
                // Assert.Single requires exactly one extra interval on the timeline.
                Assert.Single(Field<UltraTimelineView>(main, "timelineView").AdditionalIntervals);
                Assert.Equal(ViewStyle.Office2010, Field<UltraCalendarLook>(main, "calendarLook").ViewStyle);
            }
            finally
            {
                main.Close();
            }
        }

        [Fact]
        public void Main_ContextMenu_SetsTheTimeSlotInterval()
        {
            frmMain main = new frmMain();
            try
            {
                main.Show();
                UltraDayView dayView = Field<UltraDayView>(main, "dayView");
                MenuItem fifteen = dayView.ContextMenu.MenuItems.Cast<MenuItem>().Single(m => (TimeSlotInterval)m.Tag == TimeSlotInterval.FifteenMinutes);
                // The thirty-minute item must be the checked one before any click.
                Assert.True(dayView.ContextMenu.MenuItems.Cast<MenuItem>().Single(m => (TimeSlotInterval)m.Tag == TimeSlotInterval.ThirtyMinutes).Checked);
                fifteen.PerformClick();
                Assert.Equal(TimeSlotInterval.FifteenMinutes, dayView.TimeSlotInterval);
                // 24 hours of 15-minute slots gives 24 × 60 / 15 = 96 slots.
                Assert.Equal(96, dayView.TimeSlots.Count);
                // After the click, only the clicked item may remain checked.
                Assert.Equal(new[] { fifteen }, dayView.ContextMenu.MenuItems.Cast<MenuItem>().Where(m => m.Checked).ToArray());
            }
            finally
            {
                main.Close();
            }
        }

        [Fact]
        public void Main_DoubleClickOnASlot_OpensTheOwnersSettings_AndNoDropsTheChanges()
        {
            frmMain main = new frmMain();
            try
            {
                main.Show();
                Application.DoEvents();
                UltraDayView dayView = Field<UltraDayView>(main, "dayView");
                // The first slot of the first owner, below the date's heading and the owners' headings.
                Cursor.Position = dayView.PointToScreen(new Point(60, 50));
                frmOwnerTimeSlotSettings shown = null;
                EventHandler idle = null;
                // The handler call below opens the settings dialog modally and does not return
                // until it closes, so this idle handler is the only code that runs while the
                // dialog is up. It arms a No answer and then closes the dialog, and the message
                // box that the close raises gets that No.
                idle = (s, e) =>
                {
                    shown = Application.OpenForms.OfType<frmOwnerTimeSlotSettings>().FirstOrDefault(f => f.Visible);
                    if (shown == null)
                        return;
                    Application.Idle -= idle;
                    AnswerNextMessageBox("No");
                    shown.Close();
                };
                Application.Idle += idle;
                // Builds a 7:00–8:00 appointment for today, which is what a double-click on a slot
                // would hand to the dialog event.
                DisplayAppointmentDialogEventArgs args = new DisplayAppointmentDialogEventArgs(new Appointment(DateTime.Today.AddHours(7), DateTime.Today.AddHours(8)));
                Call(main, "calendarInfo_BeforeDisplayAppointmentDialog", main, args);
                // Detached again in case the dialog never became visible and the handler was still
                // attached.
                Application.Idle -= idle;
                // Cancel must be set, so that the appointment dialog is not shown in place of the
                // settings dialog.
                Assert.True(args.Cancel);
                Assert.NotNull(shown);
                // The dialog is titled with the owner's display name.
                Assert.Equal("One Calendar", shown.Text);
                // Answering No to the closing question leaves DialogResult.Cancel.
                Assert.Equal(DialogResult.Cancel, shown.DialogResult);
            }
            finally
            {
                main.Close();
            }
        }

        [Fact]
        public void WorkingHours_AddTheSelectedSlots_AndRemoveThemAgain()
        {
            RunSettings((form, owner, original) =>
            {
                UltraDayView dayView = Field<UltraDayView>(form, "dayView");
                Button add = Field<Button>(form, "cmdAdd");
                Assert.Equal(System.DayOfWeek.Monday, owner.DayOfWeekSettings[System.DayOfWeek.Monday].DayOfTheWeek.DayOfTheWeek);
                // Add stays disabled until slots are selected.
                Assert.False(add.Enabled);
                DragSlots(dayView, TimeSpan.FromHours(9), TimeSpan.FromHours(10.5));
                Assert.True(add.Enabled);
                // The label shows 9:00 to 10:59 because the drag ends in the slot under 10:30 and
                // the selection runs to that slot's last minute.
                Assert.Equal(new TimeRange(TimeSpan.FromHours(9), new TimeSpan(10, 59, 0)).ToString(true), Field<Label>(form, "lblSelectedTimeRange").Text);
                // Armed before the click because the question blocks until it is answered.
                AnswerNextMessageBox("Yes");
                add.PerformClick();
                TimeRangesCollection hours = owner.DayOfWeekSettings[System.DayOfWeek.Monday].WorkingHours;
                Assert.Equal(new[] { new TimeRange(TimeSpan.FromHours(9), new TimeSpan(10, 59, 0)) }, hours.ToArray());
                // The edit changes only the copy. The original's Monday working hours stay empty
                // until the dialog closes with Yes.
                Assert.Empty(original.DayOfWeekSettings[System.DayOfWeek.Monday].WorkingHours);

                // A one-slot selection at 10:00 falls inside the 9:00–10:59 range. Remove takes
                // away that whole range, not just the slot.
                DragSlots(dayView, TimeSpan.FromHours(10), TimeSpan.FromHours(10));
                Assert.True(Field<Button>(form, "cmdRemove").Enabled);
                AnswerNextMessageBox("Yes");
                Field<Button>(form, "cmdRemove").PerformClick();
                // hours is the same collection read before, so this checks that the removal
                // emptied it in place.
                Assert.Empty(hours);
            });
        }

        [Fact]
        public void WorkingHours_TheQuestionsSayWhatAddingAndRemovingDo()
        {
            RunSettings((form, owner, original) =>
            {
                UltraDayView dayView = Field<UltraDayView>(form, "dayView");
                string text = null;
                // A selection ends where its last slot ends, a minute before the next slot.
                Func<double, double, string> range = (from, to) => new TimeRange(TimeSpan.FromHours(from), TimeSpan.FromHours(to).Add(TimeSpan.FromMinutes(-1))).ToString(true);
                DragSlots(dayView, TimeSpan.FromHours(9), TimeSpan.FromHours(10.5));
                AnswerNextMessageBox("Yes", t => text = t);
                Field<Button>(form, "cmdAdd").PerformClick();
                // The first add goes to an owner whose Monday has no working hours, so the
                // question warns that the selection becomes the only range.
                Assert.Equal("These settings have no working hours of their own yet, so the selected time slots will become their only working hours. Do you want to continue?", text);
                DragSlots(dayView, TimeSpan.FromHours(10), TimeSpan.FromHours(11.5));
                AnswerNextMessageBox("No", t => text = t);
                Field<Button>(form, "cmdAdd").PerformClick();
                // The second drag of 10:00–11:30 gives 10:00–11:59. This overlaps 9:00–10:59, and
                // the message names the old range, the new one and the question on separate lines,
                // with empty lines dropped by the split.
                Assert.Equal(new[] { "The selected time slots overlap the existing range " + range(9, 11) + ".", "Adding them puts " + range(10, 12) + " into the working hours as a range of its own.",
                    "Do you want to add them anyway?" }, text.Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries));
                DragSlots(dayView, TimeSpan.FromHours(10), TimeSpan.FromHours(10));
                AnswerNextMessageBox("No", t => text = t);
                Field<Button>(form, "cmdRemove").PerformClick();
                // Remove asks about the whole range that holds the 10:00 slot, not about the slot
                // alone.
                Assert.Equal("Working hours: do you want to remove the range " + range(9, 11) + "?", text);
                AnswerNextMessageBox("No", t => text = t);
                Field<Button>(form, "cmdClear").PerformClick();
                Assert.Equal("Working hours: do you want to remove every range?", text);
                // Every answer after the first was No, so the 9:00–10:59 range from the first add
                // is the only one left.
                Assert.Single(owner.DayOfWeekSettings[System.DayOfWeek.Monday].WorkingHours);
            });
        }

        [Fact]
        public void TimeRangeAppearances_AddedAppearanceColorsItsSlots()
        {
            RunSettings((form, owner, original) =>
            {
                UltraDayView dayView = Field<UltraDayView>(form, "dayView");
                DragSlots(dayView, TimeSpan.FromHours(13), TimeSpan.FromHours(13.5));
                Field<Button>(form, "cmdAdd").PerformClick();
                // The dialog's day view is drawn into an off-screen bitmap so its pixels can be
                // read.
                using (Bitmap shown = new Bitmap(dayView.Width, dayView.Height))
                {
                    dayView.DrawToBitmap(shown, new Rectangle(Point.Empty, dayView.Size));
                    int minutes = (int)dayView.TimeSlotInterval;
                    // The +9 offset samples lower inside the slot than the +5 used for clicks.
                    // With 30-minute slots, 13:00 is 12 slots down, so y = 20 + 216 + 9 = 245.
                    Func<double, Color> slot = hour => shown.GetPixel(60, 20 + (int)((hour - 7) * 60 / minutes) * 18 + 9);
                    // The new appearance's Beige must cover both selected slots, 13:00 and 13:30,
                    // and stop before 14:00.
                    Assert.Equal(Color.Beige.ToArgb(), slot(13).ToArgb());
                    Assert.Equal(Color.Beige.ToArgb(), slot(13.5).ToArgb());
                    Assert.NotEqual(Color.Beige.ToArgb(), slot(14).ToArgb());
                }
            }, frmOwnerTimeSlotSettings.DialogMode.TimeRangeAppearances);
        }

        [Fact]
        public void Dates_DoubleClickOnADayWithoutSettings_AsksAndAddsThem()
        {
            RunSettings((form, owner, original) =>
            {
                // Tab index 1 is the tab for single dates.
                Field<TabControl>(form, "tabDateMode").SelectedIndex = 1;
                UltraMonthViewMulti dates = Field<UltraMonthViewMulti>(form, "mvmDates");
                DateTime date = DateTime.Today;
                Rectangle day = dates.UIElement.GetDescendant(typeof(Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement), dates.CalendarInfo.GetDay(date, true)).Rect;
                string text = null;
                AnswerNextMessageBox("Yes", t => text = t);
                // Click count 2 at the middle of today's day element makes this a double-click on
                // today.
                typeof(Control).GetMethod("OnMouseDoubleClick", Instance).Invoke(dates, new object[] { new MouseEventArgs(MouseButtons.Left, 2, day.X + day.Width / 2, day.Y + day.Height / 2, 0) });
                Assert.Equal(date.ToShortDateString() + " has no date settings. Do you want to add date settings for it?", text);
                Assert.NotNull(owner.DateSettings[date]);
                // The properties group box's caption must name the owner and the date, showing
                // that the new date settings are now the ones being edited.
                Assert.Equal(owner.Name + ": settings for " + date.ToShortDateString(), Field<GroupBox>(form, "grpProps").Text);
            });
        }

        [Fact]
        public void TimeRangeAppearances_AddAnAppearanceForTheSlots_AndClearThem()
        {
            RunSettings((form, owner, original) =>
            {
                // In time range appearance mode, that option must already be checked when the
                // dialog opens.
                Assert.True(Field<RadioButton>(form, "optTimeRangeAppearances").Checked);
                DragSlots(Field<UltraDayView>(form, "dayView"), TimeSpan.FromHours(13), TimeSpan.FromHours(13.5));
                Field<Button>(form, "cmdAdd").PerformClick();
                TimeRangeAppearancesCollection appearances = owner.DayOfWeekSettings[System.DayOfWeek.Monday].TimeRangeAppearances;
                Assert.Equal(1, appearances.Count);
                // The collection is indexed by TimeRange. The 13:00–13:30 drag yields 13:00–13:59,
                // the last minute of the 13:30 slot.
                TimeRangeAppearance added = appearances[new TimeRange(TimeSpan.FromHours(13), new TimeSpan(13, 59, 0))];
                Assert.Equal(Color.Beige, added.Appearance.BackColor);
                // The grid shows a wrapper, and the wrapper must hold the very appearance that was
                // added.
                Assert.Same(added, ((TimeRangeAppearancePropertyGridWrapper)Field<PropertyGrid>(form, "pgAppearances").SelectedObject).TimeRangeAppearance);
                AnswerNextMessageBox("Yes");
                Field<Button>(form, "cmdClear").PerformClick();
                Assert.Equal(0, appearances.Count);
            }, frmOwnerTimeSlotSettings.DialogMode.TimeRangeAppearances);
        }

        [Fact]
        public void Dates_ADateWithoutSettingsDisablesEditing_AndItsOwnSettingsAreEdited()
        {
            RunSettings((form, owner, original) =>
            {
                TabControl tabs = Field<TabControl>(form, "tabDateMode");
                tabs.SelectedIndex = 1;
                Assert.Equal(frmOwnerTimeSlotSettings.DateMode.Date, form.CurrentDateMode);
                UltraMonthViewMulti dates = Field<UltraMonthViewMulti>(form, "mvmDates");
                DateTime date = new DateTime(2024, 3, 6);
                dates.CalendarInfo.SelectedDateRanges.Clear();
                dates.CalendarInfo.SelectedDateRanges.Add(date);
                // OnSelectedDateChanged is called directly after each change so the dialog reads
                // the new selection at that point.
                Call(form, "OnSelectedDateChanged", dates.CalendarInfo, EventArgs.Empty);
                // A date without settings of its own disables time range editing. Adding settings
                // and calling the handler again enables it.
                Assert.False(Field<GroupBox>(form, "grpTimeRange").Enabled);
                owner.DateSettings.Add(date);
                Call(form, "OnSelectedDateChanged", dates.CalendarInfo, EventArgs.Empty);
                Assert.True(Field<GroupBox>(form, "grpTimeRange").Enabled);
                Assert.Equal(date, ((OwnerDateSettingsPropertyGridWrapper)Field<PropertyGrid>(form, "pgProps").SelectedObject).Date);
                // A date with its own settings must have a red day look in the calendar.
                Assert.Equal(Color.Red, dates.CalendarLook.GetDayLook(date, false).Appearance.BackColor);
            });
        }

        [Fact]
        public void Recurrences_AddAMondayRecurrence_AndRemoveIt()
        {
            RunSettings((form, owner, original) =>
            {
                // Tab index 2 is the recurrence tab.
                Field<TabControl>(form, "tabDateMode").SelectedIndex = 2;
                Field<Button>(form, "cmdAddRecurrence").PerformClick();
                OwnerRecurringDateSettings settings = owner.RecurringDateSettings.Single();
                // The new recurrence falls on Monday, the weekday of the dialog's date, and runs
                // to the last day of the current year.
                Assert.Equal(RecurrencePatternDaysOfWeek.Monday, settings.Recurrence.PatternDaysOfWeek);
                ListBox list = Field<ListBox>(form, "lstRecurrences");
                // The new recurrence must be selected in the list as the same object.
                Assert.Same(settings, list.SelectedItem);
                Assert.Equal(new DateTime(DateTime.Today.Year, 12, 31), settings.Recurrence.RangeEndDate);
                Assert.Equal(System.DayOfWeek.Monday, Field<UltraDayView>(form, "dayView").VisibleDays[0].Date.DayOfWeek);
                AnswerNextMessageBox("Yes");
                Field<Button>(form, "cmdRemoveRecurrence").PerformClick();
                Assert.Empty(owner.RecurringDateSettings);
                Assert.Equal(0, list.Items.Count);
            });
        }

        [Fact]
        public void Recurrences_AfterDates_RedrawTheDayHeadersWithTheDayNames()
        {
            RunSettings((form, owner, original) =>
            {
                TabControl tabs = Field<TabControl>(form, "tabDateMode");
                UltraDayView dayView = Field<UltraDayView>(form, "dayView");
                tabs.SelectedIndex = 1;
                // DoEvents lets the dates tab finish switching before paints are counted.
                Application.DoEvents();
                int paints = 0;
                // Counts paints from this point on, so only the switch to the recurrence tab can
                // raise the count.
                dayView.Paint += (s, e) => paints++;
                tabs.SelectedIndex = 2;
                Application.DoEvents();
                // On the recurrence tab the day headers show only the day name, and the view must
                // repaint to show it.
                Assert.Equal("dddd", dayView.DayTextFormat);
                Assert.True(paints > 0);
            });
        }

        [Fact]
        public void Recurrences_TabShowsItsListAndItsButtons()
        {
            RunSettings((form, owner, original) =>
            {
                Field<TabControl>(form, "tabDateMode").SelectedIndex = 2;
                Application.DoEvents();
                Control page = Field<TabPage>(form, "tabRecurring");
                Button add = Field<Button>(form, "cmdAddRecurrence");
                // Both conditions together keep the add button inside the page and the list above
                // the button.
                Assert.True(add.Bottom <= page.ClientSize.Height);
                Assert.True(Field<ListBox>(form, "lstRecurrences").Bottom <= add.Top);
            });
        }

        [Fact]
        public void Closing_WithYes_CopiesTheSettingsToTheCalendarsOwner()
        {
            RunSettings((form, owner, original) =>
            {
                // Both edits go to the copy, and the asserts below read them from the original.
                owner.DayOfWeekSettings[System.DayOfWeek.Friday].WorkingHours.Add(new TimeRange(TimeSpan.FromHours(8), TimeSpan.FromHours(12)));
                owner.DateSettings.Add(new DateTime(2024, 5, 1)).IsWorkDay = Infragistics.Win.DefaultableBoolean.False;
                AnswerNextMessageBox("Yes");
                FormClosingEventArgs e = new FormClosingEventArgs(CloseReason.UserClosing, false);
                // OnFormClosing is called directly, so the dialog stays open and the closing logic
                // runs with no real close.
                Call(form, "OnFormClosing", e);
                // Yes lets the close go on with DialogResult.OK and copies the Friday hours and
                // the date setting to the original owner.
                Assert.False(e.Cancel);
                Assert.Equal(DialogResult.OK, form.DialogResult);
                Assert.Equal(new TimeRange(TimeSpan.FromHours(8), TimeSpan.FromHours(12)), original.DayOfWeekSettings[System.DayOfWeek.Friday].WorkingHours.Single());
                Assert.Equal(Infragistics.Win.DefaultableBoolean.False, original.DateSettings[new DateTime(2024, 5, 1)].IsWorkDay);
            });
        }

        [Fact]
        public void MainDayView_ShadesTheOwnersNonWorkingHours_AfterTheDialogCopiesThem()
        {
            frmMain main = new frmMain();
            try
            {
                main.Show();
                UltraDayView dayView = Field<UltraDayView>(main, "dayView");
                Owner original = Field<UltraCalendarInfo>(main, "calendarInfo").Owners["OneCalendar"];
                Owner edited = new Owner("OneCalendar", "One Calendar");
                edited.DayOfWeekSettings[DateTime.Today.DayOfWeek].IsWorkDay = Infragistics.Win.DefaultableBoolean.True;
                edited.DayOfWeekSettings[DateTime.Today.DayOfWeek].WorkingHours.Add(new TimeRange(TimeSpan.FromHours(10), TimeSpan.FromHours(12)));
                // Calls the static CopyTimeSlotSettings with the edited owner as source and the
                // main form's owner as target, skipping the dialog altogether.
                typeof(frmOwnerTimeSlotSettings).GetMethod("CopyTimeSlotSettings", Instance | BindingFlags.Static).Invoke(null, new object[] { edited, original });
                Bitmap shot = new Bitmap(dayView.Width, dayView.Height);
                dayView.DrawToBitmap(shot, new Rectangle(Point.Empty, dayView.Size));
                // The first calendar's column: the pixel at 9:00 (before its hours), 10:30 (in them) and 12:30 (after them).
                Func<double, Color> at = hours => shot.GetPixel(dayView.Width / 3, Enumerable.Range(0, dayView.Height).First(y => dayView.DateTimeFromPoint(new Point(dayView.Width / 3, y)) == DateTime.Today.AddHours(hours)) + 5);
                // 10:30 lies inside the 10:00–12:00 working hours and must draw white. 9:00 and
                // 12:30 lie outside and must share one non-white shade.
                Assert.Equal(Color.White.ToArgb(), at(10.5).ToArgb());
                Assert.NotEqual(Color.White.ToArgb(), at(9).ToArgb());
                Assert.Equal(at(9).ToArgb(), at(12.5).ToArgb());
            }
            finally
            {
                main.Close();
            }
        }

        [Fact]
        public void Exit_ClosingWithCancel_KeepsTheDialogOpen()
        {
            RunSettings((form, owner, original) =>
            {
                AnswerNextMessageBox("Cancel");
                FormClosingEventArgs e = new FormClosingEventArgs(CloseReason.UserClosing, false);
                Call(form, "OnFormClosing", e);
                // Cancel must set e.Cancel so the dialog stays open.
                Assert.True(e.Cancel);
            });
        }
    }
}
