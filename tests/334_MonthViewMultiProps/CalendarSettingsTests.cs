/*
 * These tests check how two of the form's option combos change selection and scrolling in the
 * month view and in the calendar combo's drop-down. Each test shows a fresh form and sets an
 * option. Press then sends a left mouse down through the control's protected handler, and the test
 * reads the selection, the visible month or the combo's value. Days gathers the day cells to aim
 * at, and Field reaches private fields on the form or on the combo.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.MonthViewMulti;
using MonthViewMultiProps;
using Xunit;

public class CalendarSettingsTests
{
	/// <summary>
	/// The field is looked up on the owner's runtime type, so this also reaches the combo's private
	/// drop-down view. Other test classes call it as well.
	/// </summary>
	internal static T Field<T>(object owner, string name)
	{
		return (T)owner.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(owner);
	}

	private static void Press(Control target, int x, int y)
	{
		typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, new object[] { new MouseEventArgs(MouseButtons.Left, 1, x, y, 0) });
	}

	private static List<DayUIElement> Days(UIElement root)
	{
		List<DayUIElement> days = new List<DayUIElement>();
		root.VerifyChildElements();
		foreach (UIElement child in root.ChildElements)
		{
			if (child is DayUIElement)
				days.Add((DayUIElement)child);
			// The recursion goes into every child, day cells included, so the list comes out in
			// depth-first order.
			days.AddRange(Days(child));
		}
		return days;
	}

	// With SelectTypeDay None a click on a day selects nothing; the back scroll button shows the month before.
	[Fact]
	public void SelectTypeDayNone_AClickSelectsNothing_AndTheScrollButtonScrolls()
	{
		Form1 form = new Form1();
		try
		{
			form.Show();
			UltraMonthViewMulti view = Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
			// Picking None makes the form set the day selection type, so the press below selects
			// no day.
			Field<ComboBox>(form, "cboSelectTypeDay").SelectedItem = SelectType.None;
			DayUIElement day = Days(view.UIElement).First(d => !d.IsTrailingDay);
			Press(view, day.Rect.X + day.Rect.Width / 2, day.Rect.Y + day.Rect.Height / 2);
			Assert.Equal(0, Field<UltraCalendarInfo>(form, "ultraCalendarInfo1").SelectedDateRanges.SelectedDaysCount);

			Month first = view.VisibleMonths[0].Month;
			// The back button sits at the left end of the first month's header.
			System.Drawing.Rectangle header = view.UIElement.ChildElements[0].ChildElements.OfType<TextUIElement>().First().Rect;
			Press(view, header.X + 10, header.Y + header.Height / 2);
			// The date is built from day 1 before stepping back, so January gives December of the
			// year before. Only the month number is compared.
			DateTime before = new DateTime(first.Year.YearNumber, first.MonthNumber, 1).AddMonths(-1);
			Assert.Equal(before.Month, view.VisibleMonths[0].Month.MonthNumber);
		}
		finally
		{
			form.Close();
		}
	}

	// With a date selection type of Month a pick in the combo's drop-down takes the whole month (its first day).
	[Fact]
	public void DateSelectionTypeMonth_APickTakesTheMonth()
	{
		Form1 form = new Form1();
		try
		{
			form.Show();
			Field<ComboBox>(form, "cboDateSelectionType").SelectedItem = DateSelectionType.Month;
			UltraCalendarCombo combo = Field<UltraCalendarCombo>(form, "ultraCalendarCombo1");
			// A May 2024 value makes the drop-down open on May, so the 22nd is shown there.
			combo.Value = new DateTime(2024, 5, 10);
			Press(combo, combo.ClientSize.Width - 5, combo.ClientSize.Height / 2);
			UltraMonthViewMulti view = Field<UltraMonthViewMulti>(combo, "dropDownView");
			DayUIElement day = Days(view.UIElement).First(d => d.Date == new DateTime(2024, 5, 22) && !d.IsTrailingDay);
			Press(view, day.Rect.X + day.Rect.Width / 2, day.Rect.Y + day.Rect.Height / 2);
			// With month selection, clicking the 22nd yields the first day of May.
			Assert.Equal(new DateTime(2024, 5, 1), combo.Value);
		}
		finally
		{
			form.Close();
		}
	}
}
