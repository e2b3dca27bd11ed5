/*
 * Tests the wrappers that expose grouping settings of the day, month/week and timeline views, and
 * the calendar colouring dialog. Each wrapper is built over a view, and setting a wrapper property
 * is expected to change the view or its resolved value. One day-view property is set through
 * TypeDescriptor to check its description and category as a property grid would show them. The
 * dialog is tested with a look object and with null.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using Appointment_Grouping_CS;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace AppointmentGrouping.Tests
{
    public class AppointmentGroupingTests
    {
        [Fact]
        public void DayViewProperties_EditTheDayView_AndDescribeThemFromTheResources()
        {
            var dayView = new UltraDayView();
            var properties = new UltraDayViewAppointmentGroupingProperties(dayView);
            // The property is fetched through TypeDescriptor so its Description and Category
            // attributes are read the way a property grid reads them.
            PropertyDescriptor grouping = TypeDescriptor.GetProperties(properties)["GroupingStyle"];

            // Setting the value through the descriptor takes the same path as an edit in a
            // property grid.
            grouping.SetValue(properties, DayViewGroupingStyle.OwnerWithinDate);
            properties.ShowOwnerHeader = DefaultableBoolean.False;

            Assert.Equal(DayViewGroupingStyle.OwnerWithinDate, dayView.GroupingStyle);
            // The resolved value turns the DefaultableBoolean False into a plain false.
            Assert.False(properties.ShowOwnerHeaderResolved);
            Assert.Equal("How the columns are grouped by date and owner.", grouping.Description);
            Assert.Equal("AppointmentGrouping", grouping.Category);
        }

        [Fact]
        public void MonthViewProperties_EditTheMonthOrWeekView()
        {
            var weekView = new UltraWeekView();
            var owner = new Owner("a", "A");
            // The month-view wrapper is given a week view here, so it covers both view types.
            var properties = new UltraMonthViewSingleBaseAppointmentGroupingProperties(weekView);

            properties.OwnerDisplayStyle = OwnerDisplayStyle.Separate;
            properties.MaximumOwnersInView = 2;
            properties.ActiveOwner = owner;

            Assert.Equal(OwnerDisplayStyle.Separate, weekView.OwnerDisplayStyle);
            Assert.Equal(2, weekView.MaximumOwnersInView);
            Assert.Same(owner, weekView.ActiveOwner);
        }

        [Fact]
        public void TimelineProperties_EditTheTimelineView()
        {
            var timeline = new UltraTimelineView();
            var properties = new UltraTimelineViewAppointmentGroupingProperties(timeline);

            properties.OwnerGroupingStyle = TimelineViewOwnerGroupingStyle.Separate;
            properties.OwnerHeadersVisible = DefaultableBoolean.True;

            Assert.Equal(TimelineViewOwnerGroupingStyle.Separate, timeline.OwnerGroupingStyle);
            Assert.True(properties.OwnerHeadersVisibleResolved);
        }

        [Fact]
        public void CalendarColoring_EditsTheGivenLookInItsPropertyGrid()
        {
            var look = new UltraCalendarLook();
            var dialog = new frmCalendarColoring(look);
            try
            {
                dialog.Show();
                var grid = (PropertyGrid)dialog.Controls.Find("propGrid", true).Single();
                Assert.Same(look, grid.SelectedObject);

                // The value is set on the selected object by the same route the dialog's property
                // grid would use, and the look itself must change.
                TypeDescriptor.GetProperties(grid.SelectedObject)["ViewStyle"].SetValue(grid.SelectedObject, ViewStyle.Office2010);

                Assert.Equal(ViewStyle.Office2010, look.ViewStyle);
            }
            finally
            {
                // The dialog is closed in finally so it does not stay open when an assertion
                // fails.
                dialog.Close();
            }
        }

        [Fact]
        public void CalendarColoring_WithoutALook_IsRefused()
        {
            // The constructor rejects a null look before any form is shown.
            Assert.Throws<ArgumentNullException>(() => new frmCalendarColoring(null));
        }
    }
}
