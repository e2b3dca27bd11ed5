/*
 * Drives the Outlook-style schedule form through its toolbar tools, explorer bar, 2007-style
 * navigator and dialogs, and checks the selection, the visible view and the header text that
 * follow. WithForm shows a fresh form, pumps messages so Load has run, runs the test, then closes
 * and disposes the form in finally. Two selections are read: SelectedDateRanges, the days selected
 * in the calendar, and AlternateSelectedDateRanges, which the views follow. Selection reduces
 * either one to its first start and last end. A modal dialog is handled by registering a handler
 * with WhenShown before the tool that opens it is clicked.
 */
using System;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Xunit;
using Day = Infragistics.Win.UltraWinSchedule.Day;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    public class FrmMainTests
    {
        private static void WithForm(Action<frmMain> test)
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                // Lets Load run and the views lay out before the test reads them.
                Application.DoEvents();
                test(form);
            }
            finally
            {
                // Runs even when an assertion fails, so no form is left open for the next test.
                form.Close();
                form.Dispose();
            }
        }

        private static UltraCalendarInfo Info(frmMain form) { return Get<UltraCalendarInfo>(form, "ultraCalendarInfo1"); }

        /// <summary>
        /// Buttons are clicked, while check boxes such as the details box are toggled. Setting
        /// Checked raises CheckedChanged, just as a click would.
        /// </summary>
        private static void ClickNavigator(frmMain form, string button)
        {
            Outlook2007Navigator navigator = Get<Outlook2007Navigator>(form, "outlook2007Navigator1");
            Control control = Find(navigator, button);
            // A control that is neither a Button nor a CheckBox makes the cast throw.
            if (control is Button)
                ((Button)control).PerformClick();
            else
                ((CheckBox)control).Checked = !((CheckBox)control).Checked;
        }

        private static DateTime[] Selection(SelectedDateRanges ranges)
        {
            // Takes the start of the first range and the end of the last one. Ranges of 3–4 and
            // 6–9 March give 3 March to 9 March, so gaps between ranges are not seen.
            return new[] { ranges[0].StartDate, ranges[ranges.Count - 1].EndDate };
        }

        [Fact]
        public void Main_ShowsTheFormAndEndsWhenItCloses()
        {
            frmMain shown = null;
            // Closes the form as soon as it appears, so that Main's message loop ends and Main
            // returns.
            WhenShown<frmMain>(f => { shown = f; f.Close(); });

            // Main is called through reflection and must return only after the form has closed,
            // which the IsDisposed check confirms.
            CallStatic(typeof(frmMain), "Main");

            Assert.NotNull(shown);
            Assert.True(shown.IsDisposed);
        }

        [Fact]
        public void Load_ShowsTheCalendarGroupAndTheDayViewOfToday()
        {
            WithForm(form =>
            {
                Assert.True(Get<UltraDayView>(form, "ultraDayView1").Visible);
                Assert.False(Get<UltraWeekView>(form, "ultraWeekView1").Visible);
                Assert.Equal("Calendar - UltraWinSchedule Outlook", form.Text);
                // Both ends are today, so the form starts on a single day.
                Assert.Equal(new[] { DateTime.Today, DateTime.Today }, Selection(Info(form).AlternateSelectedDateRanges));
                Assert.Equal(DateTime.Today.ToString("D"), Get<Outlook2007Navigator>(form, "outlook2007Navigator1").DateRangeText);
                // In the default style the navigator, not the header label, sits in the top-right
                // panel.
                Assert.Contains(Get<Outlook2007Navigator>(form, "outlook2007Navigator1"), Get<Panel>(form, "pnlTopRight").Controls.Cast<Control>());
            });
        }

        [Fact]
        public void WeekButton_SelectsTheFullWeekAndShowsTheWeekView()
        {
            WithForm(form =>
            {
                ClickTool(form, "Week");

                // The week starts on the calendar's first day of the week for today and ends six
                // days later.
                DateTime first = Info(form).GetDateForFirstDayOfWeek(DateTime.Today);
                Assert.Equal(new[] { first, first.AddDays(6) }, Selection(Info(form).AlternateSelectedDateRanges));
                Assert.True(Get<UltraWeekView>(form, "ultraWeekView1").Visible);
                Assert.Equal(Outlook2007NavigatorDateMode.Week, Get<Outlook2007Navigator>(form, "outlook2007Navigator1").DateMode);
            });
        }

        [Fact]
        public void WorkWeekButton_SelectsMondayToFridayInTheDayView()
        {
            WithForm(form =>
            {
                ClickTool(form, "WorkWeek");

                DateTime[] selection = Selection(Info(form).AlternateSelectedDateRanges);
                // Five days from a Monday, for example Monday 3 March to Friday 7 March 2025.
                Assert.Equal(System.DayOfWeek.Monday, selection[0].DayOfWeek);
                Assert.Equal(selection[0].AddDays(4), selection[1]);
                Assert.True(Get<UltraDayView>(form, "ultraDayView1").Visible);
                Assert.True(Get<Outlook2007Navigator>(form, "outlook2007Navigator1").ShowWorkWeek);
            });
        }

        [Fact]
        public void DayView_ShowsTheAlternateSelectedDaysAfterNextDayAndWorkWeek()
        {
            WithForm(form =>
            {
                UltraDayView dayView = Get<UltraDayView>(form, "ultraDayView1");

                // In day mode, btnRight moves one day forward from today.
                ClickNavigator(form, "btnRight");
                Assert.Equal(new[] { DateTime.Today.AddDays(1) }, dayView.VisibleDays.Cast<VisibleDay>().Select(d => d.Date));

                ClickTool(form, "WorkWeek");
                DateTime monday = Info(form).AlternateSelectedDateRanges[0].StartDate;
                // The day view shows the five selected days in order, Monday first.
                Assert.Equal(Enumerable.Range(0, 5).Select(i => monday.AddDays(i)), dayView.VisibleDays.Cast<VisibleDay>().Select(d => d.Date));
            });
        }

        [Fact]
        public void MonthButton_CountsTheWeeksFromAMondayStart()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);
                // The first day of the week is set before the active day, so the month's week rows
                // are counted from Monday.
                info.FirstDayOfWeek = FirstDayOfWeek.Monday;
                info.ActiveDay = info.GetDay(new DateTime(2025, 6, 12), true);

                ClickTool(form, "Month");

                // June 2025 starts on a Sunday: 6 days before it in a Monday week, so 6 week rows.
                Assert.Equal(6, Get<UltraMonthViewSingle>(form, "ultraMonthViewSingle1").VisibleWeeks);
            });
        }

        [Fact]
        public void MonthButton_SelectsTheMonthAndSizesTheMonthView()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);
                info.FirstDayOfWeek = FirstDayOfWeek.Sunday;
                info.ActiveDay = info.GetDay(new DateTime(2025, 3, 12), true);

                ClickTool(form, "Month");

                // The selection runs from the 1st to the last day of the active day's month, the
                // 31st for March.
                Assert.Equal(new[] { new DateTime(2025, 3, 1), new DateTime(2025, 3, 31) }, Selection(info.AlternateSelectedDateRanges));
                // March 2025 starts on a Saturday: 6 days before it in its first week, so 6 week rows.
                Assert.Equal(6, Get<UltraMonthViewSingle>(form, "ultraMonthViewSingle1").VisibleWeeks);
                Assert.True(Get<UltraMonthViewSingle>(form, "ultraMonthViewSingle1").Visible);
                // The active day moves to the first of the month.
                Assert.Equal(new DateTime(2025, 3, 1), info.ActiveDay.Date);
            });
        }

        [Fact]
        public void TodayButton_GoesBackToToday()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);
                // An active day 40 days back, shown in day view, gives Today both a date and a
                // selection to reset.
                info.ActiveDay = info.GetDay(DateTime.Today.AddDays(-40), true);
                ClickTool(form, "Day");

                ClickTool(form, "Today");

                Assert.Equal(DateTime.Today, info.ActiveDay.Date);
                Assert.Equal(new[] { DateTime.Today, DateTime.Today }, Selection(info.AlternateSelectedDateRanges));
            });
        }

        [Fact]
        public void NewAppointmentAndNote_AreAddedToTheCalendar()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);
                ClickTool(form, "Week");
                // In week view, the active day, two days ahead, sets the date of the new
                // appointment.
                info.ActiveDay = info.GetDay(DateTime.Today.AddDays(2), true);

                ClickTool(form, "AddAppointment");
                ClickTool(form, "AddNote");

                // Each tool must add exactly one item, or Single fails.
                Appointment appointment = info.Appointments.Cast<Appointment>().Single();
                Assert.Equal("New Appointment", appointment.Subject);
                Assert.Equal(DateTime.Today.AddDays(2), appointment.StartDateTime.Date);
                Note note = info.Notes.Cast<Note>().Single();
                Assert.Equal("New Note", note.Description);
            });
        }

        [Fact]
        public void RecurrenceButtonOfTheAppointmentDialog_MakesTheNewAppointmentASeries()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);
                // The dialog offers Recurrence only where the calendar allows recurring appointments.
                info.AllowRecurringAppointments = true;
                ClickTool(form, "AddAppointment");
                Appointment appointment = info.Appointments.Cast<Appointment>().Single();
                // Registered before the appointment dialog opens. It chooses a weekly pattern on
                // Monday, Wednesday and Friday that ends after six occurrences, then confirms.
                WhenShown<RecurrenceDialog2007>(dialog =>
                {
                    ((RadioButton)Find(dialog, "weekly")).Checked = true;
                    // Each day's check box is named after its DayOfWeek name, and every other day
                    // is unchecked.
                    foreach (string day in Enum.GetNames(typeof(System.DayOfWeek)))
                        ((CheckBox)Find(dialog, day)).Checked = day == "Monday" || day == "Wednesday" || day == "Friday";
                    ((RadioButton)Find(dialog, "endAfter")).Checked = true;
                    ((NumericUpDown)Find(dialog, "occurrences")).Value = 6;
                    ((Button)Find(dialog, "OK")).PerformClick();
                });
                // The appointment dialog is found on idle as a visible open form that holds a
                // control named recurrence. The handler unhooks itself so it runs once, opens the
                // recurrence dialog, then saves.
                EventHandler idle = null;
                idle = (s, e) =>
                {
                    Form dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Visible && f.Controls.ContainsKey("recurrence"));
                    if (dialog == null)
                        return;
                    Application.Idle -= idle;
                    ((Button)Find(dialog, "recurrence")).PerformClick();
                    ((Button)Find(dialog, "save")).PerformClick();
                };
                Application.Idle += idle;

                // Blocks in the appointment dialog's loop until save closes it, and both handlers
                // run inside that loop.
                info.DisplayAppointmentDialog(appointment);

                // The three days are combined as RecurrencePatternDaysOfWeek flags.
                Assert.Equal(RecurrencePatternDaysOfWeek.Monday | RecurrencePatternDaysOfWeek.Wednesday | RecurrencePatternDaysOfWeek.Friday, appointment.Recurrence.PatternDaysOfWeek);
                Assert.Equal(RecurrenceRangeLimit.LimitByNumberOfOccurrences, appointment.Recurrence.RangeLimit);
                Assert.Equal(6, appointment.Recurrence.RangeMaxOccurrences);
            });
        }

        [Fact]
        public void ViewStyleMenu_SwitchesBetweenHeaderLabelAndNavigator()
        {
            // The colour scheme is static and shared by every form, so it is saved here and
            // restored in finally to leave other tests unaffected.
            Office2007ColorScheme before = Office2007ColorTable.ColorScheme;
            WithForm(form =>
            {
                Panel top = Get<Panel>(form, "pnlTopRight");
                try
                {
                    // Office 2003 puts the header label alone in a 25-pixel top panel and keeps
                    // the Week tool visible.
                    ClickTool(form, "ViewStyle_Office2003");
                    Assert.Equal(ViewStyle.Office2003, Get<UltraCalendarLook>(form, "ultraCalendarLook1").ViewStyle);
                    Assert.Same(Get<UltraHeaderLabel>(form, "ultraHeaderLabel1"), top.Controls.Cast<Control>().Single());
                    Assert.Equal(25, top.Height);
                    Assert.True(Get<UltraToolbarsManager>(form, "ultraToolbarsManager1").Tools["Week"].SharedProps.Visible);

                    // The Office 2007 black style brings the navigator back at 73 pixels, hides
                    // the Week tool and checks its own menu item.
                    ClickTool(form, "ViewStyle_Office2007_Black");
                    Assert.Equal(Office2007ColorScheme.Black, Office2007ColorTable.ColorScheme);
                    Assert.Same(Get<Outlook2007Navigator>(form, "outlook2007Navigator1"), top.Controls.Cast<Control>().Single());
                    Assert.Equal(73, top.Height);
                    Assert.False(Get<UltraToolbarsManager>(form, "ultraToolbarsManager1").Tools["Week"].SharedProps.Visible);
                    Assert.True(((StateButtonTool)Get<UltraToolbarsManager>(form, "ultraToolbarsManager1").Tools["ViewStyle_Office2007_Black"]).Checked);
                }
                finally
                {
                    Office2007ColorTable.ColorScheme = before;
                }
            });
        }

        [Fact]
        public void ExplorerBar_KeepsTheCalendarGroupSelected()
        {
            WithForm(form =>
            {
                UltraExplorerBar bar = Get<UltraExplorerBar>(form, "ultraExplorerBar1");

                // Choosing another group is expected to be undone, which leaves Calendar selected.
                bar.SelectedGroup = bar.Groups["Mail"];

                Assert.Equal("Calendar", bar.SelectedGroup.Key);
            });
        }

        [Fact]
        public void OtherGroup_ShowsThePlaceholderAndCalendarBringsTheViewBack()
        {
            WithForm(form =>
            {
                UltraExplorerBar bar = Get<UltraExplorerBar>(form, "ultraExplorerBar1");
                UltraToolbarsManager manager = Get<UltraToolbarsManager>(form, "ultraToolbarsManager1");
                ClickTool(form, "Week");

                // Calls the private handler with the Tasks group. It shows the placeholder label,
                // hides the week view and the calendar toolbar, and names the group in the title.
                Call(form, "ultraExplorerBar1_SelectedGroupChanged", bar, new GroupEventArgs(bar.Groups["Tasks"]));
                Assert.True(Get<Label>(form, "lblToBeDone").Visible);
                Assert.False(Get<UltraWeekView>(form, "ultraWeekView1").Visible);
                Assert.False(manager.Toolbars["tlbCalendar"].Visible);
                Assert.Equal("Tasks - UltraWinSchedule Outlook", form.Text);

                // Switching back to Calendar restores the view that was shown before, the week
                // view here.
                Call(form, "ultraExplorerBar1_SelectedGroupChanged", bar, new GroupEventArgs(bar.Groups["Calendar"]));
                Assert.False(Get<Label>(form, "lblToBeDone").Visible);
                Assert.True(Get<UltraWeekView>(form, "ultraWeekView1").Visible);
                Assert.True(manager.Toolbars["tlbCalendar"].Visible);
            });
        }

        [Fact]
        public void NavigationPane_CollapseAndExpand_ResizeTheLeftPanel()
        {
            WithForm(form =>
            {
                UltraExplorerBar bar = Get<UltraExplorerBar>(form, "ultraExplorerBar1");
                Panel left = Get<Panel>(form, "pnlLeft");
                int width = left.Width;

                bar.NavigationPaneExpandedState = NavigationPaneExpandedState.Collapsed;
                // Collapsing leaves a 32-pixel left panel, and expanding restores the width read
                // beforehand.
                Assert.Equal(32, left.Width);

                bar.NavigationPaneExpandedState = NavigationPaneExpandedState.Expanded;
                Assert.Equal(width, left.Width);
            });
        }

        [Fact]
        public void NavigatorArrows_MoveTheSelection()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);

                // One step right moves both the selection and the active day to tomorrow.
                ClickNavigator(form, "btnRight");
                Assert.Equal(new[] { DateTime.Today.AddDays(1), DateTime.Today.AddDays(1) }, Selection(info.AlternateSelectedDateRanges));
                Assert.Equal(DateTime.Today.AddDays(1), info.ActiveDay.Date);

                // After switching to week mode, one step left moves the whole week back seven
                // days, so a week starting on the 10th becomes the 3rd to the 9th.
                ClickNavigator(form, "btnWeek");
                DateTime first = info.AlternateSelectedDateRanges[0].StartDate;
                ClickNavigator(form, "btnLeft");
                Assert.Equal(new[] { first.AddDays(-7), first.AddDays(-1) }, Selection(info.AlternateSelectedDateRanges));
            });
        }

        [Fact]
        public void NavigatorMonth_ShowsTheMonthAndTheArrowGoesToTheNextMonth()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);
                // From 31 January, the next month must be limited to February's length: 1 to 28
                // February 2025, with the 1st as the active day.
                info.ActiveDay = info.GetDay(new DateTime(2025, 1, 31), true);

                ClickNavigator(form, "btnMonth");
                Assert.True(Get<UltraMonthViewSingle>(form, "ultraMonthViewSingle1").Visible);
                Assert.Equal(Outlook2007NavigatorDateMode.Month, Get<Outlook2007Navigator>(form, "outlook2007Navigator1").DateMode);

                ClickNavigator(form, "btnRight");
                Assert.Equal(new[] { new DateTime(2025, 2, 1), new DateTime(2025, 2, 28) }, Selection(info.AlternateSelectedDateRanges));
                Assert.Equal(new DateTime(2025, 2, 1), info.ActiveDay.Date);
            });
        }

        [Fact]
        public void NavigatorDetailsBox_SwitchesTheActivityDisplay()
        {
            WithForm(form =>
            {
                ClickNavigator(form, "btnWeek");

                // The first toggle turns activity display off in the week view, giving None. The
                // second turns it back on, and the month view is expected to show All.
                ClickNavigator(form, "chkDetails");
                Assert.Equal(ActivityDisplayStyleEnum.None, Get<UltraWeekView>(form, "ultraWeekView1").ActivityDisplayStyle);
                ClickNavigator(form, "chkDetails");
                Assert.Equal(ActivityDisplayStyleEnum.All, Get<UltraMonthViewSingle>(form, "ultraMonthViewSingle1").ActivityDisplayStyle);
            });
        }

        [Fact]
        public void DateNavigator_DayClickShowsTheDayAndWeekDragShowsTheWeekOrMonth()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);
                OutlookCalendarPane pane = Get<OutlookCalendarPane>(form, "calendarPane1");
                // The navigator is used through ISelectionManager, so selections are made without
                // mouse positions, and OnMouseUp ends each one as a drag would.
                ISelectionManager navigator = Get<ISelectionManager>(pane, "ultraMonthViewMulti1");
                MouseMessageInfo mouse = new MouseMessageInfo();
                ClickTool(form, "Week");

                // A single day is selected, so the day view shows that day alone.
                Day day = info.GetDay(DateTime.Today.AddDays(3), true);
                navigator.SetPivotItem(day, false);
                navigator.SelectRange(day, true);
                navigator.OnMouseUp(ref mouse);
                Assert.True(Get<UltraDayView>(form, "ultraDayView1").Visible);
                Assert.Equal(new[] { day.Date, day.Date }, Selection(info.AlternateSelectedDateRanges));

                Week week = day.Week;
                // A whole week from pivot to end shows the week view.
                navigator.SetPivotItem(week, false);
                navigator.SelectRange(week, true);
                navigator.OnMouseUp(ref mouse);
                Assert.True(Get<UltraWeekView>(form, "ultraWeekView1").Visible);

                // A selection from one week to the next spans two weeks, which shows the month
                // view with exactly 2 week rows.
                Week next = info.GetDay(week.FirstDate.AddDays(7), true).Week;
                navigator.SetPivotItem(week, false);
                navigator.SelectRange(next, true);
                navigator.OnMouseUp(ref mouse);
                Assert.True(Get<UltraMonthViewSingle>(form, "ultraMonthViewSingle1").Visible);
                Assert.Equal(2, Get<UltraMonthViewSingle>(form, "ultraMonthViewSingle1").VisibleWeeks);
            });
        }

        [Fact]
        public void AddOwner_AddsTheOwnerAndItsBoxTogglesItsVisibility()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);
                // The add-owner dialog is filled with a key and a name, then confirmed.
                WhenShown<frmAddOwner>(dialog =>
                {
                    Find(dialog, "txtKey").Text = "jd";
                    Find(dialog, "txtName").Text = "Jane Doe";
                    ((Button)Find(dialog, "btnOK")).PerformClick();
                });

                ClickTool(form, "AddOwner");

                Owner owner = info.Owners["jd"];
                Assert.Equal("Jane Doe", owner.Name);
                // After the owner is added, the day view groups by date within owner.
                Assert.Equal(DayViewGroupingStyle.DateWithinOwner, Get<UltraDayView>(form, "ultraDayView1").GroupingStyle);

                // The pane's check box for an owner is named chk followed by the owner's key.
                // Unchecking it hides the owner and returns the day view to no grouping.
                CheckBox box = (CheckBox)Find(Get<OutlookCalendarPane>(form, "calendarPane1"), "chkjd");
                box.Checked = false;
                Assert.False(owner.Visible);
                Assert.Equal(DayViewGroupingStyle.NoGrouping, Get<UltraDayView>(form, "ultraDayView1").GroupingStyle);
            });
        }

        [Fact]
        public void ColorButton_OpensTheColoringDialogOnTheLook()
        {
            WithForm(form =>
            {
                Appointment_Grouping_CS.frmCalendarColoring shown = null;
                WhenShown<Appointment_Grouping_CS.frmCalendarColoring>(dialog => { shown = dialog; dialog.Close(); });

                ClickTool(form, "Color");

                Assert.NotNull(shown);
                // The dialog's property grid edits the form's own calendar look object.
                Assert.Same(Get<UltraCalendarLook>(form, "ultraCalendarLook1"), Get<PropertyGrid>(shown, "propGrid").SelectedObject);
            });
        }

        [Fact]
        public void PrintButton_PreviewsTheSelectedDatesInTheCurrentView()
        {
            WithForm(form =>
            {
                ClickTool(form, "Week");
                bool previewed = false;
                // The preview dialog is closed as soon as it shows, so Print returns.
                WhenShown<PrintPreviewDialog>(dialog => { previewed = true; dialog.Close(); });

                ClickTool(form, "Print");

                UltraSchedulePrintDocument document = Get<UltraSchedulePrintDocument>(form, "ultraSchedulePrintDocument1");
                DateTime[] selection = Selection(Info(form).AlternateSelectedDateRanges);
                Assert.True(previewed);
                // The print document takes a Specified range equal to the selection on screen, and
                // the Week style taken from week view.
                Assert.Equal(SchedulePrintRange.Specified, document.PrintRange);
                Assert.Equal(selection, new[] { document.StartDate, document.EndDate });
                Assert.Equal(SchedulePrintStyle.Week, document.PrintStyle);
            });
        }

        [Fact]
        public void WeekViewScroll_MovesTheSelectionWithTheView()
        {
            WithForm(form =>
            {
                UltraCalendarInfo info = Info(form);
                UltraWeekView weekView = Get<UltraWeekView>(form, "ultraWeekView1");
                ClickTool(form, "Week");
                DateTime first = info.AlternateSelectedDateRanges[0].StartDate;
                // The form is activated and the week view focused, and focus is asserted before
                // the scroll runs.
                form.Activate();
                weekView.Focus();
                Application.DoEvents();
                Assert.True(weekView.Focused);

                DateTime selected = info.SelectedDateRanges[0].StartDate;

                // Brings the first day of the following week into view, a scroll of seven days.
                weekView.ScrollDayIntoView(first.AddDays(7), true);

                // The view moved a week: the days selected move by it, the selected week by its own length.
                Assert.Equal(selected.AddDays(7), info.SelectedDateRanges[0].StartDate);
                Assert.Equal(new[] { first.AddDays(7), first.AddDays(13) }, Selection(info.AlternateSelectedDateRanges));
            });
        }

        [Fact]
        public void ExitMenu_ClosesTheForm()
        {
            frmMain form = new frmMain();
            form.Show();
            // Exit is expected to close and dispose the form on its own, without any finally
            // cleanup.
            ClickTool(form, "menuMain_File_Exit");
            Assert.True(form.IsDisposed);
        }

        [Fact]
        public void DateFormat_LiteralsAreStrippedOffBothEnds()
        {
            // Passed in an array so that the method's by-reference string comes back in args[0].
            object[] args = { ", MMMM d, " };
            CallStatic(typeof(frmMain), "StripLiteralsOffEndsOfDateFormatString", args);
            // Comma-and-space literals at both ends are removed, which leaves MMMM d.
            Assert.Equal("MMMM d", args[0]);

            // A quoted literal at the start comes back unchanged.
            args = new object[] { "'Week' MMMM d" };
            CallStatic(typeof(frmMain), "StripLiteralsOffEndsOfDateFormatString", args);
            Assert.Equal("'Week' MMMM d", args[0]);
        }

        [Fact]
        public void HeaderText_ShowsTheWeekRangeWithoutYearsInOffice2003()
        {
            // The header text depends on the culture's month names and date pattern, so en-US is
            // set here and the previous culture is restored in finally.
            CultureInfo culture = Thread.CurrentThread.CurrentCulture;
            Thread.CurrentThread.CurrentCulture = new CultureInfo("en-US");
            try
            {
                WithForm(form =>
                {
                    UltraCalendarInfo info = Info(form);
                    ClickTool(form, "ViewStyle_Office2003");
                    // With Monday as the first day, Wednesday 5 March 2025 falls in the week of
                    // 3–9 March, which the Office 2003 header shows without years.
                    info.FirstDayOfWeek = FirstDayOfWeek.Monday;
                    info.ActiveDay = info.GetDay(new DateTime(2025, 3, 5), true);

                    ClickTool(form, "Week");

                    Assert.Equal("March 3 - March 9", Get<UltraHeaderLabel>(form, "ultraHeaderLabel1").Description);
                });
            }
            finally
            {
                Thread.CurrentThread.CurrentCulture = culture;
            }
        }

        [Fact]
        public void OffsetSelection_MovesEveryRangeAndZeroLeavesThem()
        {
            WithForm(form =>
            {
                SelectedDateRanges ranges = Info(form).SelectedDateRanges;
                ranges.Clear();
                ranges.Add(new DateTime(2025, 3, 3), new DateTime(2025, 3, 9));

                // An offset of zero leaves the range where it was.
                Call(form, "OffsetSelection", ranges, 0);
                Assert.Equal(new DateTime(2025, 3, 3), ranges[0].StartDate);

                // An offset of 7 moves 3–9 March to 10–16 March.
                Call(form, "OffsetSelection", ranges, 7);
                Assert.Equal(new[] { new DateTime(2025, 3, 10), new DateTime(2025, 3, 16) }, Selection(ranges));
            });
        }

        [Fact]
        public void SelectFullMonth_CountsTheWeekRows()
        {
            WithForm(form =>
            {
                Info(form).FirstDayOfWeek = FirstDayOfWeek.Sunday;

                // February 2026 starts on a Sunday and has 28 days: 4 rows.
                Assert.Equal(4, Call(form, "SelectFullMonth", new DateTime(2026, 2, 10), false));
                // SelectFullMonth also selects the month's full span in SelectedDateRanges, 1 to
                // 28 February.
                Assert.Equal(new[] { new DateTime(2026, 2, 1), new DateTime(2026, 2, 28) }, Selection(Info(form).SelectedDateRanges));
            });
        }
    }
}
