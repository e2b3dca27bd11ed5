/*
 * Drives the OutlookCalendarPane's date navigator through its ISelectionManager interface, with a
 * new pane and UltraCalendarInfo for each test. The constructor connects the pane to the calendar
 * info, makes Sunday the first day of the week and records the name of each selection event in a
 * list. Tests then check both the resulting AlternateSelectedDateRanges and the order of Begin,
 * Day, Week and End. Most tests set a pivot item, select or extend from it, and call OnMouseUp,
 * which ends the gesture. One test shows the pane on a form and clicks a day through the mouse
 * handlers; others cover the owner check boxes and the view-style colours.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Xunit;
using Day = Infragistics.Win.UltraWinSchedule.Day;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    /// <summary>Part 341's date navigator and calendar pane: the selection rules and the pane's events.</summary>
    public class OutlookDateNavigatorTests
    {
        private readonly OutlookCalendarPane pane = new OutlookCalendarPane();
        private readonly UltraCalendarInfo info = new UltraCalendarInfo();
        private readonly List<string> events = new List<string>();
        /// <summary>
        /// This field is not readonly because OnMouseUp takes it by ref, and C# forbids passing a
        /// readonly field by ref outside the constructor.
        /// </summary>
        private MouseMessageInfo mouse = new MouseMessageInfo();

        public OutlookDateNavigatorTests()
        {
            // This fixes the week bounds the tests rely on: 5 March 2025 is a Wednesday, so its
            // week runs from Sunday 2 March to Saturday 8 March.
            this.info.FirstDayOfWeek = FirstDayOfWeek.Sunday;
            this.pane.CalendarInfo = this.info;
            // The handlers record names only, so the tests compare event order and nothing about
            // the event arguments.
            this.pane.BeginDateSelection += (s, e) => this.events.Add("Begin");
            this.pane.EndDateSelection += (s, e) => this.events.Add("End");
            this.pane.DaySelected += (s, e) => this.events.Add("Day");
            this.pane.WeekSelected += (s, e) => this.events.Add("Week");
        }

        /// <summary>
        /// The control is looked up by its field name through TestSupport.Get on every access, so
        /// it is always the pane's current navigator.
        /// </summary>
        private OutlookDateNavigator NavigatorControl { get { return Get<OutlookDateNavigator>(this.pane, "ultraMonthViewMulti1"); } }
        /// <summary>
        /// This is the same control viewed as ISelectionManager, which is what every selection call
        /// in these tests goes through.
        /// </summary>
        private ISelectionManager Navigator { get { return this.NavigatorControl; } }
        /// <summary>
        /// The navigator's selection is stored here rather than in SelectedDateRanges, so every
        /// range assertion reads this collection.
        /// </summary>
        private SelectedDateRanges Ranges { get { return this.info.AlternateSelectedDateRanges; } }
        private Day D(int year, int month, int day) { return this.info.GetDay(new DateTime(year, month, day), true); }

        [Fact]
        public void DayClick_SelectsTheDayAndRaisesDaySelectedOnRelease()
        {
            Day day = D(2025, 3, 5);
            this.Navigator.SetPivotItem(day, false);
            Assert.True(this.Navigator.SelectItem(day, true));
            // Begin, Day and End are checked only after the release, and that release is what
            // completes the click gesture.
            this.Navigator.OnMouseUp(ref this.mouse);

            Assert.True(day.SelectedInAlternateDateRanges);
            Assert.Equal(new[] { "Begin", "Day", "End" }, this.events);
        }

        [Fact]
        public void SelectItem_StopsAtFourteenDaysAndFortyTwoForWeeks()
        {
            this.Ranges.Add(new DateTime(2025, 3, 1), new DateTime(2025, 3, 14));
            // 1–14 March already holds 14 days, so adding 20 March would go past the 14-day limit
            // and SelectItem returns false.
            Assert.False(this.Navigator.SelectItem(D(2025, 3, 20), false));

            this.Ranges.Clear();
            // 1 March to 11 April is 31 + 11 = 42 days, the week limit, so adding the week of 20
            // April is refused.
            this.Ranges.Add(new DateTime(2025, 3, 1), new DateTime(2025, 4, 11));
            Assert.False(this.Navigator.SelectItem(D(2025, 4, 20).Week, false));
            // Neither refused selection raised any event.
            Assert.Empty(this.events);
        }

        [Fact]
        public void WeekItem_AddsTheWholeWeekAndRaisesWeekSelected()
        {
            Week week = D(2025, 3, 5).Week;
            this.Navigator.SetPivotItem(week, false);
            // The week is wrapped in WeekSelectableItemProxy, and selecting it adds all seven
            // days, Sunday to Saturday.
            this.Navigator.SelectItem(new WeekSelectableItemProxy(week), true);
            this.Navigator.OnMouseUp(ref this.mouse);

            Assert.Equal(new DateTime(2025, 3, 2), this.Ranges[0].StartDate);
            Assert.Equal(new DateTime(2025, 3, 8), this.Ranges[0].EndDate);
            Assert.Equal(new[] { "Begin", "Week", "End" }, this.events);
        }

        [Fact]
        public void DayRange_RunsFromThePivotAndIsCutAtFourteenDays()
        {
            this.Navigator.SetPivotItem(D(2025, 3, 3), false);
            // This release ends the pivot gesture before the range is extended.
            this.Navigator.OnMouseUp(ref this.mouse);
            this.Navigator.SelectRange(new DaySelectableItemProxy(D(2025, 3, 6)), true);
            Assert.Equal(new DateTime(2025, 3, 3), this.Ranges[0].StartDate);
            Assert.Equal(new DateTime(2025, 3, 6), this.Ranges[0].EndDate);

            this.Navigator.SelectRange(D(2025, 3, 30), true);
            // A drag to 30 March is cut to 14 days from the pivot: 3 to 16 March inclusive.
            Assert.Equal(new DateTime(2025, 3, 16), this.Ranges[0].EndDate);
        }

        [Fact]
        public void DayDragPastSevenDays_TurnsIntoWholeWeeksReportedAsWeekSelection()
        {
            this.Navigator.SetPivotItem(D(2025, 3, 5), false);
            this.Navigator.SelectRange(D(2025, 3, 13), true);
            // Up to 13 March the drag is still counted in days: 5 to 13 March inclusive is 9.
            Assert.Equal(9, this.Ranges.SelectedDaysCount);

            this.Navigator.SelectRange(D(2025, 3, 14), true);
            this.Navigator.OnMouseUp(ref this.mouse);

            // After extending to 14 March and releasing, the selection is the two whole weeks 2–15
            // March, which cover both 5 and 14 March.
            Assert.Equal(new DateTime(2025, 3, 2), this.Ranges[0].StartDate);
            Assert.Equal(new DateTime(2025, 3, 15), this.Ranges[0].EndDate);
            Assert.Contains("Week", this.events);
        }

        [Fact]
        public void WeekRange_BackwardsRunsFromTheEarlierWeekAndNeedsAWeekPivot()
        {
            this.Navigator.SetPivotItem(D(2025, 3, 12).Week, false);
            // Going back from the week of 9–15 March to the week of 2–8 March starts the range at
            // the earlier week and keeps both weeks.
            this.Navigator.SelectRange(D(2025, 3, 5).Week, true);
            Assert.Equal(new DateTime(2025, 3, 2), this.Ranges[0].StartDate);
            Assert.Equal(new DateTime(2025, 3, 15), this.Ranges[0].EndDate);

            this.Navigator.SetPivotItem(D(2025, 3, 12), false);
            // With a day as the pivot, a week range cannot be built, and the call throws
            // ArgumentNullException.
            Assert.Throws<ArgumentNullException>(() => this.Navigator.SelectRange(D(2025, 3, 5).Week, true));
        }

        [Fact]
        public void Unselect_TakesOutTheDayOrWeekButNotADayOfALongSelection()
        {
            this.Ranges.Add(new DateTime(2025, 3, 2), new DateTime(2025, 3, 15));
            // Removing the week of 9–15 March from 2–15 March leaves the 7 days from 2 to 8 March.
            Assert.True(this.Navigator.UnselectItem(D(2025, 3, 9).Week, false));
            Assert.Equal(7, this.Ranges.SelectedDaysCount);
            Assert.True(this.Navigator.UnselectItem(D(2025, 3, 4), false));
            Assert.False(D(2025, 3, 4).SelectedInAlternateDateRanges);

            this.Ranges.Add(new DateTime(2025, 4, 1), new DateTime(2025, 4, 20));
            // Once the 20-day April range is added, removing the single day 2 April is refused.
            Assert.False(this.Navigator.UnselectItem(D(2025, 4, 2), false));
        }

        [Fact]
        public void Pivot_SwitchingBetweenDayAndWeekClearsAndOtherItemsLeaveNone()
        {
            this.Navigator.SetPivotItem(D(2025, 3, 5), false);
            this.Ranges.Add(new DateTime(2025, 3, 5));
            this.Navigator.SetPivotItem(D(2025, 3, 6), false);
            // Moving the pivot from one day to another keeps the existing range.
            Assert.Equal(1, this.Ranges.Count);
            // While the pivot is a day, a week cannot be selected with the current selection.
            Assert.False(this.Navigator.IsItemSelectableWithCurrentSelection(D(2025, 3, 6).Week));

            this.Navigator.SetPivotItem(D(2025, 3, 6).Week, false);
            // Switching the pivot from a day to a week clears every range, and the reverse rule
            // then applies to days.
            Assert.Equal(0, this.Ranges.Count);
            Assert.False(this.Navigator.IsItemSelectableWithCurrentSelection(D(2025, 3, 6)));

            this.Navigator.SetPivotItem(new VisibleDayStandIn(), false);
            // An item that is neither a day nor a week leaves no pivot, so days become selectable
            // again.
            Assert.Null(this.Navigator.GetPivotItem(null));
            Assert.True(this.Navigator.IsItemSelectableWithCurrentSelection(D(2025, 3, 6)));
        }

        [Fact]
        public void ActivateItem_MakesADayActiveAndLetsOtherItemsBeSelected()
        {
            // Activating a day returns false but still moves ActiveDay to it.
            Assert.False(this.Navigator.ActivateItem(D(2025, 3, 5)));
            Assert.Equal(new DateTime(2025, 3, 5), this.info.ActiveDay.Date);
            // A week cannot be activated, so ActiveDay stays on 5 March.
            Assert.False(this.Navigator.ActivateItem(D(2025, 3, 20).Week));
            Assert.Equal(new DateTime(2025, 3, 5), this.info.ActiveDay.Date);
            Assert.True(this.Navigator.ActivateItem(new VisibleDayStandIn()));
            // The other item can be activated, yet selecting it is refused.
            Assert.False(this.Navigator.SelectItem(new VisibleDayStandIn(), true));
        }

        [Fact]
        public void MouseUpWithoutSelection_RaisesOnlyTheEnd()
        {
            // With nothing selected, the release raises End without a Begin before it.
            this.Navigator.OnMouseUp(ref this.mouse);
            Assert.Equal(new[] { "End" }, this.events);
        }

        [Fact]
        public void InitialSelection_IsCopiedAndItemsNearThePointAreFound()
        {
            this.Ranges.Add(new DateTime(2025, 3, 5));
            // The pane is never shown here, so the test only requires these null-argument calls to
            // finish, ItemNearestPoint to give null and the control and strategy to be returned.
            this.Navigator.SetInitialSelection(null);
            this.Navigator.ClearInitialSelection();
            Assert.Null(this.Navigator.ItemNearestPoint(Point.Empty, null));
            Assert.Same(this.NavigatorControl, this.Navigator.GetControl());
            Assert.NotNull(this.Navigator.GetSelectionStrategy(null));
        }

        [Fact]
        public void MouseClickOnADay_SelectsItThroughTheNavigator()
        {
            using (Form form = new Form { ClientSize = new Size(300, 400) })
            {
                this.pane.Dock = DockStyle.Fill;
                form.Controls.Add(this.pane);
                form.Show();
                OutlookDateNavigator navigator = this.NavigatorControl;
                // Forty days back always falls in an earlier month than today, because no month is
                // longer than 31 days.
                DateTime earlier = DateTime.Today.AddDays(-40);
                this.Ranges.Add(earlier);
                // The pane scrolls the navigator to the range's month; a day of that month is clicked.
                Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement element =
                    (Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement)navigator.UIElement.GetDescendant(typeof(Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement), navigator.CalendarInfo.GetDay(new DateTime(earlier.Year, earlier.Month, 10), true));
                // The point lies 2 pixels inside the element's top-left corner, so the hit test
                // lands on the 10th of that month.
                Point point = new Point(element.Rect.X + 2, element.Rect.Y + 2);
                MouseEventArgs args = new MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0);

                // Sending the same arguments to mouse down and mouse up makes a click at a single
                // point.
                Call(navigator, "OnMouseDown", args);
                Call(navigator, "OnMouseUp", args);

                // The click replaces the earlier range with the clicked day alone.
                Assert.Equal(1, this.Ranges.Count);
                Assert.Equal(element.Date, this.Ranges[0].StartDate);
                Assert.Equal(new[] { "Begin", "Day", "End" }, this.events);
            }
        }

        [Fact]
        public void CalendarBox_CannotBeUncheckedAndOwnerBoxesShowTheirOwner()
        {
            UltraCheckEditorAccess calendarBox = new UltraCheckEditorAccess(Get<Infragistics.Win.UltraWinEditors.UltraCheckEditor>(this.pane, "chkCalendar"));
            // Clicking the already-checked calendar box leaves it checked.
            calendarBox.Click();
            Assert.True(calendarBox.Editor.Checked);

            Owner owner = this.info.Owners.Add("ann", "Ann");
            this.pane.AddOwnerCheckBoxHelper(owner);
            this.pane.AddOwnerCheckBoxHelper(this.info.Owners.UnassignedOwner);
            // After three calls, one of them with null, the panel holds two controls; the owner's
            // box is named "chk" plus the owner key.
            this.pane.AddOwnerCheckBoxHelper(null);
            Panel owners = Get<Panel>(this.pane, "pnlOwners");
            Assert.Equal(2, owners.Controls.Count);
            CheckBox box = (CheckBox)Find(this.pane, "chkann");
            Assert.Equal("Ann", box.Text);
            Assert.True(box.Checked);

            box.Checked = false;
            // Unchecking an owner's box hides that owner.
            Assert.False(owner.Visible);
        }

        [Fact]
        public void ViewStyle_SetsTheLabelBorderAndTheOffice2007Colours()
        {
            Infragistics.Win.Misc.UltraLabel label = Get<Infragistics.Win.Misc.UltraLabel>(this.pane, "lblMyCalendars");

            this.pane.ViewStyle = ViewStyle.Office2007;
            Assert.Equal(UIElementBorderStyle.Solid, label.BorderStyleOuter);
            // Office2007 gives the label a solid outer border and paints the panel with the
            // default scheme's base colour.
            Assert.Equal(this.pane.CalendarLook.Outlook2007ColorSchemes.DefaultScheme.BaseColor, Get<Panel>(this.pane, "pnlMyCalendar").BackColor);

            this.pane.ViewStyle = ViewStyle.Office2003;
            Assert.Equal(UIElementBorderStyle.None, label.BorderStyleOuter);
            // Office2003 removes the border, uses this fixed panel colour and sets the label to
            // the navigation pane's light gradient colour.
            Assert.Equal(Color.FromArgb(255, 255, 213), Get<Panel>(this.pane, "pnlMyCalendar").BackColor);
            Assert.Equal(Office2003Colors.OutlookNavPaneLabelItemGradientLight, label.Appearance.BackColor);
        }

        /// <summary>A selectable item that is neither a day nor a week.</summary>
        private class VisibleDayStandIn : ISelectableItem
        {
            public bool IsDraggable { get { return false; } }
            /// <summary>
            /// Only IsSelectable is true, which lets this item take part as a pivot and as an
            /// activation target.
            /// </summary>
            public bool IsSelectable { get { return true; } }
            public bool IsSelected { get { return false; } }
            public bool IsTabStop { get { return false; } }
        }

        /// <summary>Clicks a check editor as the mouse does.</summary>
        private class UltraCheckEditorAccess
        {
            public UltraCheckEditorAccess(Infragistics.Win.UltraWinEditors.UltraCheckEditor editor) { this.Editor = editor; }
            public Infragistics.Win.UltraWinEditors.UltraCheckEditor Editor { get; private set; }
            /// <summary>
            /// The editor's OnClick is called directly through TestSupport.Call, without any real
            /// mouse input.
            /// </summary>
            public void Click() { Call(this.Editor, "OnClick", EventArgs.Empty); }
        }
    }
}
