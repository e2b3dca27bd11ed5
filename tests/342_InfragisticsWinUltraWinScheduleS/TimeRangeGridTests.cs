/*
 * Sets up the owner time slot settings dialog without its modal loop and checks that a time range
 * appearance added there is listed by its Appearance in the dialog's grid. The setup clears the
 * dialog's own owners and copies the main form's OneCalendar owner into them with private
 * CreateOwner. It stores the original and the copy in private fields and calls InitializeUI in
 * time range appearance mode. A drag over the slots through direct OnMouse calls and a click on
 * Add then produce the appearance.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.Samples;
using Xunit;

namespace InfragisticsWinUltraWinScheduleS342.Tests
{
    public class TimeRangeGridTests
    {
        const BindingFlags Instance = BindingFlags.NonPublic | BindingFlags.Instance;

        /// <summary>
        /// Uses owner's runtime type, so it finds only fields declared on that exact class, not
        /// private fields of its base classes.
        /// </summary>
        static T Field<T>(object owner, string name)
        {
            return (T)owner.GetType().GetField(name, Instance).GetValue(owner);
        }

        // A time range appearance added in the settings dialog lists its Appearance in the grid beside it (as the working-hour grid lists its own).
        [Fact]
        public void AnAddedTimeRangeAppearance_ListsItsAppearanceInTheGrid()
        {
            frmMain main = new frmMain();
            frmOwnerTimeSlotSettings settings = new frmOwnerTimeSlotSettings();
            try
            {
                Owner original = Field<UltraCalendarInfo>(main, "calendarInfo").Owners["OneCalendar"];
                UltraDayView dayView = Field<UltraDayView>(settings, "dayView");
                // The unassigned owner is hidden and the owners are cleared so that the dialog's
                // view has no owner of its own before the copy is made.
                dayView.CalendarInfo.Owners.UnassignedOwner.Visible = false;
                dayView.CalendarInfo.Owners.Clear();
                Owner copy = (Owner)typeof(frmOwnerTimeSlotSettings).GetMethod("CreateOwner", Instance | BindingFlags.Static).Invoke(settings, new object[] { original, dayView.CalendarInfo, dayView.CalendarLook });
                typeof(frmOwnerTimeSlotSettings).GetField("originalOwner", Instance).SetValue(settings, original);
                typeof(frmOwnerTimeSlotSettings).GetField("_owner", Instance).SetValue(settings, copy);
                // Passes a fixed date, the mode and the main form's day view to InitializeUI, the
                // last two in the order its parameters expect.
                typeof(frmOwnerTimeSlotSettings).GetMethod("InitializeUI", Instance).Invoke(settings, new object[] { new DateTime(2024, 3, 4), frmOwnerTimeSlotSettings.DialogMode.TimeRangeAppearances, Field<UltraDayView>(main, "dayView") });
                settings.Show();
                // 9:00 to 11:00 (its slot grid starts at 7:00 below a 20 pixel header, 18 pixels a slot), dragged over and added.
                int minutes = (int)dayView.TimeSlotInterval;
                // Maps hours to a y inside the slot, 5 pixels below its top edge. With 30-minute
                // slots, 9 gives (9 − 7) × 60 / 30 = 4 slots, so y = 20 + 72 + 5 = 97, and 10.5
                // gives 7 slots, so y = 151.
                Func<double, object[]> at = hours => new object[] { new MouseEventArgs(MouseButtons.Left, 1, 60, 20 + (int)((hours - 7) * 60 / minutes) * 18 + 5, 0) };
                typeof(Control).GetMethod("OnMouseDown", Instance).Invoke(dayView, at(9));
                typeof(Control).GetMethod("OnMouseMove", Instance).Invoke(dayView, at(10.5));
                typeof(Control).GetMethod("OnMouseUp", Instance).Invoke(dayView, at(10.5));
                Field<Button>(settings, "cmdAdd").PerformClick();
                // Lets the grid handle the messages that the Add click posted before its selection
                // is read.
                Application.DoEvents();

                PropertyGrid grid = Field<PropertyGrid>(settings, "pgAppearances");
                // SelectedGridItem is null when the grid selects nothing, so this is checked
                // before its Label is read.
                Assert.NotNull(grid.SelectedGridItem);
                Assert.Equal("Appearance", grid.SelectedGridItem.Label);
            }
            finally
            {
                settings.Dispose();
                main.Close();
            }
        }
    }
}
