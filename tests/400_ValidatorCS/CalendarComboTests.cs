/*
 * Checks one round trip of the validator form's date combo. Backspace, sent through the protected
 * OnKeyDown, must clear the value to null, and then picking a day in the drop-down must set the
 * value again, even when that day is the one held before clearing. The drop-down is opened by a
 * mouse-down near the combo's right edge, the day's cell is found by walking the drop-down's
 * month, week and day elements, and a mouse-down at the cell's centre picks it.
 */
using System;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace Validator_CS.Tests
{
    public class CalendarComboTests
    {
        [Fact]
        public void ADayPickedAfterBackspaceEmptiedTheDate_ShowsAgain_AlsoTheDateItHeldBefore()
        {
            frmUltraWinValidator form = new frmUltraWinValidator();
            try
            {
                form.Show();
                Application.DoEvents();
                // uccDate is a private field, so it is read by reflection with the Instance and
                // NonPublic flags.
                UltraCalendarCombo date = (UltraCalendarCombo)form.GetType().GetField("uccDate", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                date.Focus();
                typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(date, new object[] { new KeyEventArgs(Keys.Back) });
                Assert.Null(date.Value);

                // The user drops the calendar down and picks 15 April, the date the picker held before it was emptied.
                DateTime picked = new DateTime(2008, 4, 15);
                // A point 5 pixels in from the right edge, half way down, is taken to be the
                // drop-down button.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(date, new object[] { new MouseEventArgs(MouseButtons.Left, 1, date.ClientSize.Width - 5, date.ClientSize.Height / 2, 0) });
                UltraMonthViewMulti view = (UltraMonthViewMulti)typeof(UltraCalendarCombo).GetField("dropDownView", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(date);
                Rectangle cell = Rectangle.Empty;
                // VerifyChildElements builds the element tree so that the day elements exist
                // before the loops walk it.
                view.UIElement.VerifyChildElements();
                // Trailing days are skipped because the same date can also appear greyed beside
                // another month; if no cell matches, cell stays empty and the click lands at 0,0.
                foreach (Infragistics.Win.UIElement month in view.UIElement.ChildElements)
                    foreach (Infragistics.Win.UIElement week in month.ChildElements)
                        foreach (Infragistics.Win.UIElement child in week.ChildElements)
                            if (child is Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement && ((Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement)child).Date == picked && !((Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement)child).IsTrailingDay)
                                cell = child.Rect;
                // The mouse-down goes to the drop-down view itself, at the centre of the matched
                // cell.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width / 2, cell.Y + cell.Height / 2, 0) });
                Assert.Equal(picked, date.Value);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
