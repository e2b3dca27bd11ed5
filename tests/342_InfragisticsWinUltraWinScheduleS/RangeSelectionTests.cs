/*
 * Simulates mouse input on the schedule sample's day view and small calendar by calling the
 * controls' protected OnMouse methods through reflection. Shift is set directly in Mono's X11
 * keyboard state so that the day view sees a shift-click. The test finds the top slot by
 * hit-testing, clicks it, shift-clicks three slots lower and checks the selected range. It then
 * drags over three days of the calendar's first visible month and checks the selected dates. Shift
 * is released in a finally because the key state table belongs to a static object shared by all
 * later input.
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
    // Shift+click extends the day view's time slot selection; a drag over the small calendar selects the days between.
    public class RangeSelectionTests
    {
        const BindingFlags Instance = BindingFlags.NonPublic | BindingFlags.Instance;

        /// <summary>Holds Shift down or lets it go in Mono's keyboard state, which Control.ModifierKeys reads (VK_SHIFT's pressed bit).</summary>
        static void HoldShift(bool down)
        {
            // Gets the static Keyboard object of the XplatUIX11 class in the Windows Forms
            // assembly. Where that class is absent, GetType returns null and this line throws.
            object keyboard = typeof(Control).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("Keyboard", BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public).GetValue(null);
            byte[] state = (byte[])keyboard.GetType().GetField("key_state_table", Instance).GetValue(keyboard);
            // Sets or clears only the 0x80 bit of entry 0x10 and keeps the entry's other bits.
            state[0x10] = (byte)(down ? state[0x10] | 0x80 : state[0x10] & ~0x80);
        }

        static void Mouse(Control control, string handler, Point at)
        {
            // The click count is 1 for down and up and 0 for moves. Invoking the protected handler
            // directly bypasses window messages, so the control reacts before Invoke returns.
            typeof(Control).GetMethod(handler, Instance).Invoke(control, new object[] { new MouseEventArgs(MouseButtons.Left, handler == "OnMouseMove" ? 0 : 1, at.X, at.Y, 0) });
        }

        /// <summary>The middle of the date's (not trailing) day in the calendar's elements.</summary>
        static Point DayAt(Infragistics.Win.UIElement element, DateTime date)
        {
            // Searches the element tree depth-first and returns Point.Empty when no matching day
            // element is found.
            Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement day = element as Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement;
            // Trailing days, the neighbouring months' days shown in the grid, are skipped, so the
            // hit lands on the date in its own month.
            if (day != null && !day.IsTrailingDay && day.Date == date)
                return new Point(day.Rect.X + day.Rect.Width / 2, day.Rect.Y + day.Rect.Height / 2);
            foreach (Infragistics.Win.UIElement child in element.ChildElements)
            {
                Point at = DayAt(child, date);
                if (at != Point.Empty)
                    return at;
            }
            return Point.Empty;
        }

        [Fact]
        public void ShiftClick_ExtendsTheSlotSelection_AndADragOverTheCalendar_SelectsTheDaysBetween()
        {
            frmMain main = new frmMain();
            try
            {
                main.Show();
                Application.DoEvents();
                UltraDayView dayView = (UltraDayView)typeof(frmMain).GetField("dayView", Instance).GetValue(main);
                // Scans down the column at x = 80 for the first row that DateTimeFromPoint maps to
                // a time, which is the top edge of the first slot.
                Point first = Enumerable.Range(0, 200).Select(y => new Point(80, y)).First(p => dayView.DateTimeFromPoint(p) != null);
                // Taking 18 pixels per slot, later is three slots below first. With 30-minute
                // slots, for example, that is 1.5 hours later.
                Point later = new Point(first.X, first.Y + 3 * 18);
                DateTime from = dayView.DateTimeFromPoint(first).Value, to = dayView.DateTimeFromPoint(later).Value;
                Mouse(dayView, "OnMouseDown", first);
                Mouse(dayView, "OnMouseUp", first);
                // Shift is held only around the second click, so the first click starts a new
                // selection and the second one extends it.
                HoldShift(true);
                try
                {
                    Mouse(dayView, "OnMouseDown", later);
                    Mouse(dayView, "OnMouseUp", later);
                }
                finally
                {
                    HoldShift(false);
                }
                Assert.Equal(from, dayView.SelectedTimeSlotRange.StartDateTime);
                // The range ends on the last minute of the later slot. With 30-minute slots and to
                // at 9:30, EndDateTime is 9:30 + 29 minutes = 9:59.
                Assert.Equal(to.AddMinutes((int)dayView.TimeSlotInterval - 1), dayView.SelectedTimeSlotRange.EndDateTime);

                // A drag over the small calendar from the 10th to the 12th of its first month selects the three days.
                UltraMonthViewMulti calendar = (UltraMonthViewMulti)typeof(frmMain).GetField("monthViewMulti", Instance).GetValue(main);
                // The 10th is built from the first visible month's own year and month numbers, so
                // the test does not depend on today's date.
                DateTime tenth = new DateTime(calendar.VisibleMonths[0].Month.Year.YearNumber, calendar.VisibleMonths[0].Month.MonthNumber, 10);
                Point a = DayAt(calendar.UIElement, tenth), b = DayAt(calendar.UIElement, tenth.AddDays(2));
                Mouse(calendar, "OnMouseDown", a);
                // A move with click count 0 between the down and the up makes this a drag from a
                // to b rather than a click.
                Mouse(calendar, "OnMouseMove", b);
                Mouse(calendar, "OnMouseUp", b);
                // Each selected range is expanded into its single days and sorted. A range of
                // 10–12 gives 0..2 days added to the start, so one three-day range or three
                // one-day ranges both pass.
                Assert.Equal(new[] { tenth, tenth.AddDays(1), tenth.AddDays(2) }, calendar.CalendarInfo.SelectedDateRanges.Cast<DateRange>().SelectMany(r => Enumerable.Range(0, (r.EndDate - r.StartDate).Days + 1).Select(d => r.StartDate.AddDays(d))).OrderBy(d => d).ToArray());
            }
            finally
            {
                main.Close();
            }
        }
    }
}
