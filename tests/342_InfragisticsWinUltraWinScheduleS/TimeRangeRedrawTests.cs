/*
 * Sets up the owner time slot settings dialog without its modal loop and checks that changing an
 * added time range appearance's BackColor invalidates the dialog's day view. The setup copies the
 * main form's OneCalendar owner into the dialog with private CreateOwner, stores the original and
 * the copy in private fields and calls InitializeUI in time range appearance mode. A click on the
 * 9:00 slot and on Add creates the appearance. The test then hooks Invalidated and sets BackColor
 * through the grid item's property descriptor.
 */
using System;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.Samples;
using Xunit;

namespace InfragisticsWinUltraWinScheduleS342.Tests
{
    public class TimeRangeRedrawTests
    {
        const BindingFlags Instance = BindingFlags.NonPublic | BindingFlags.Instance;

        static T Field<T>(object owner, string name)
        {
            return (T)owner.GetType().GetField(name, Instance).GetValue(owner);
        }

        // A time range appearance's BackColor set in the grid beside the slots draws the slots again at once.
        [Fact]
        public void ABackColorSetInTheAppearanceGrid_RedrawsTheSlots()
        {
            frmMain main = new frmMain();
            frmOwnerTimeSlotSettings settings = new frmOwnerTimeSlotSettings();
            try
            {
                Owner original = Field<UltraCalendarInfo>(main, "calendarInfo").Owners["OneCalendar"];
                UltraDayView dayView = Field<UltraDayView>(settings, "dayView");
                dayView.CalendarInfo.Owners.UnassignedOwner.Visible = false;
                dayView.CalendarInfo.Owners.Clear();
                Owner copy = (Owner)typeof(frmOwnerTimeSlotSettings).GetMethod("CreateOwner", Instance | BindingFlags.Static).Invoke(settings, new object[] { original, dayView.CalendarInfo, dayView.CalendarLook });
                typeof(frmOwnerTimeSlotSettings).GetField("originalOwner", Instance).SetValue(settings, original);
                typeof(frmOwnerTimeSlotSettings).GetField("_owner", Instance).SetValue(settings, copy);
                typeof(frmOwnerTimeSlotSettings).GetMethod("InitializeUI", Instance).Invoke(settings, new object[] { new DateTime(2024, 3, 4), frmOwnerTimeSlotSettings.DialogMode.TimeRangeAppearances, Field<UltraDayView>(main, "dayView") });
                settings.Show();
                // 9:00 (its slot grid starts at 7:00 below a 20 pixel header, 18 pixels a slot), selected and added.
                object[] at9 = { new MouseEventArgs(MouseButtons.Left, 1, 60, 20 + (int)(2 * 60 / (int)dayView.TimeSlotInterval) * 18 + 5, 0) };
                typeof(Control).GetMethod("OnMouseDown", Instance).Invoke(dayView, at9);
                typeof(Control).GetMethod("OnMouseUp", Instance).Invoke(dayView, at9);
                Field<Button>(settings, "cmdAdd").PerformClick();
                Application.DoEvents();
                // Update paints any pending invalid area now, so the flag hooked next is set only
                // by what follows.
                dayView.Update();
                bool redrawn = false;
                dayView.Invalidated += (s, e) => redrawn = true;

                PropertyGrid grid = Field<PropertyGrid>(settings, "pgAppearances");
                GridItem appearance = grid.SelectedGridItem;
                // The Appearance item is expanded before its child items are searched for
                // BackColor.
                appearance.Expanded = true;
                GridItem backColor = null;
                foreach (GridItem item in appearance.GridItems)
                    if (item.Label == "BackColor")
                        backColor = item;
                // The value is set through BackColor's property descriptor on the appearance
                // object that the grid item holds, not through the grid's UI.
                backColor.PropertyDescriptor.SetValue(appearance.Value, Color.Red);

                Assert.True(redrawn);
            }
            finally
            {
                settings.Dispose();
                main.Close();
            }
        }
    }
}
