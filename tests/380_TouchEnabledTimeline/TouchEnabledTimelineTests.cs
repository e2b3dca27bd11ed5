/*
 * Tests the timeline sample form's loaded data, its view settings and its touch button, each
 * against a freshly shown form reached through private fields. The touch tests assume the form
 * starts with touch on: the first click turns it off, which lowers the rows and the scroll bar,
 * and the second click restores them.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TouchEnabledTimeline.Tests
{
    public class TouchEnabledTimelineTests : IDisposable
    {
        /// <summary>
        /// A new form for each test, shown by the constructor and closed by Dispose.
        /// </summary>
        private readonly TouchEnabledTimeline form = new TouchEnabledTimeline();

        public TouchEnabledTimelineTests()
        {
            this.form.Show();
            // Lets the form finish loading and layout before the tests read it.
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Member<T>(string name)
        {
            // GetField returns null for an unknown name, so a misspelt name throws
            // NullReferenceException; a wrong T throws InvalidCastException.
            return (T)typeof(TouchEnabledTimeline).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        [Fact]
        public void Load_BindsTheOwnersAndTheirAppointments()
        {
            UltraCalendarInfo calendar = this.Member<UltraCalendarInfo>("ultraCalendarInfo1");
            // Appointments are read in load order, so index 3 is the fourth one bound.
            Assert.Equal(4, calendar.Appointments.Count);
            Assert.Equal("Team meeting", calendar.Appointments[0].Subject);
            Assert.True(calendar.Appointments[0].AllDayEvent);
            Assert.Equal("Owner4", calendar.Appointments[3].OwnerKey);
            // Owners are indexed by key ("Owner2") while Name holds the display text ("Owner 2").
            Assert.Equal("Owner 2", calendar.Owners["Owner2"].Name);
            // With the unassigned owner hidden, the only rows are the bound owners.
            Assert.False(calendar.Owners.UnassignedOwner.Visible);
        }

        [Fact]
        public void Load_SetsTheIntervalsAndSizing()
        {
            UltraTimelineView view = this.Member<UltraTimelineView>("ultraTimelineView1");
            Assert.Equal("Minutes", view.PrimaryInterval.LabelText);
            // Cast gives LINQ typed access, so the labels are compared in collection order.
            Assert.Equal(new[] { "Days", "Months" }, view.AdditionalIntervals.Cast<DateTimeInterval>().Select(i => i.LabelText).ToArray());
            Assert.Equal(120, view.ColumnWidth);
            Assert.Equal(TimelineViewColumnSizing.ScaleToFillEqualSizing, view.ColumnSizing);
            Assert.Equal(TimelineViewOwnerSizing.VariableHeight, view.OwnerSizing);
            Assert.Same(this.Member<UltraCalendarInfo>("ultraCalendarInfo1"), view.CalendarInfo);
        }

        [Fact]
        public void EnableTouchButton_MakesTheRowsAndTheScrollBarLower_ThenHigherAgain()
        {
            UltraTimelineView view = this.Member<UltraTimelineView>("ultraTimelineView1");
            HScrollBar bar = view.Controls.OfType<HScrollBar>().Single();
            // With touch on this point lies in Owner 1's row; once rows are lower it falls in
            // Owner 2's row, which is how the height change is detected.
            System.Drawing.Point point = new System.Drawing.Point(200, 100);
            int barHeight = bar.Height;
            Assert.Equal("Owner 1", view.OwnerFromPoint(point).Name);
            this.Member<UltraButton>("btnEnableTouch").PerformClick();
            Assert.Equal("Owner 2", view.OwnerFromPoint(point).Name);
            Assert.True(bar.Height < barHeight);
            this.Member<UltraButton>("btnEnableTouch").PerformClick();
            Assert.Equal("Owner 1", view.OwnerFromPoint(point).Name);
            // Equal height shows the second click restores the bar exactly, not merely makes it
            // taller.
            Assert.Equal(barHeight, bar.Height);
        }

        [Fact]
        public void EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        {
            UltraButton button = this.Member<UltraButton>("btnEnableTouch");
            // The first click turns touch off, and the caption then names what the next click will
            // do.
            button.PerformClick();
            Assert.False(this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled);
            Assert.Equal("Enable Touch", button.Text);
            button.PerformClick();
            Assert.Equal("Disable Touch", button.Text);
        }
    }
}
