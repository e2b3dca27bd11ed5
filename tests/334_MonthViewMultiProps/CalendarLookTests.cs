/*
 * These tests check what the month view and the calendar combo draw and select once the sample
 * form's options change. Each test opens a fresh form through Run and reaches its private controls
 * by reflection. It then changes an option or sends a mouse event through the control's protected
 * handler. Last, it either paints the view into a bitmap and samples a day cell's pixel, or reads
 * the calendar's selection and value. Find supplies the cell rectangles that Yellow and the drag
 * test aim at, so every check depends on that search finding the right day for today's month.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using MonthViewMultiProps;
using Xunit;

public class CalendarLookTests
{
	/// <summary>
	/// Looks up a private instance field of Form1 by name and casts it to T. A misspelt name leaves
	/// GetField with no field, so the call throws, and a wrong T fails on the cast.
	/// </summary>
	private static T Field<T>(Form1 form, string name)
	{
		return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	private static Rectangle Find(UIElement element, DateTime date)
	{
		// VerifyChildElements builds this element's children before they are read. Without it, a
		// newly shown control can report no children, and the search returns Empty.
		element.VerifyChildElements();
		foreach (UIElement child in element.ChildElements)
		{
			var day = child as Infragistics.Win.UltraWinSchedule.MonthViewMulti.DayUIElement;
			// Trailing days are the days of neighbouring months shown inside a month's grid.
			// Skipping them keeps the cell inside the date's own month, since one date can be
			// drawn twice.
			if (day != null && !day.IsTrailingDay && day.Date == date)
				return day.Rect;
			Rectangle found = Find(child, date);
			// An empty result means this subtree held no match, so the loop moves on to the next
			// sibling. The first match in depth-first order wins.
			if (!found.IsEmpty)
				return found;
		}
		return Rectangle.Empty;
	}

	internal static void Run(Action<Form1, UltraMonthViewMulti> test)
	{
		Form1 form = new Form1();
		try
		{
			form.Show();
			// DoEvents lets the shown form handle its pending messages, so the controls are laid
			// out and painted before the test reads them.
			Application.DoEvents();
			test(form, Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1"));
		}
		finally
		{
			form.Close();
		}
	}

	[Fact]
	public void ALookAppearanceEditedInTheGrid_IsDrawnOnTheDays()
	{
		Run((form, view) =>
		{
			ListBox looks = Field<ListBox>(form, "listBoxLookAppearances");
			PropertyGrid grid = Field<PropertyGrid>(form, "propertyGridLookAppearance");
			// Selecting the day appearance in the list makes the form load that appearance into
			// the property grid. That is why the cast on the grid's single selected object reaches
			// the live Appearance.
			looks.SelectedItem = PropertyIds.DayAppearance;
			((Infragistics.Win.Appearance)grid.SelectedObjects.Single()).BackColor = Color.Yellow;

			// The date is a week away but stays in the current month. On the 10th it picks the
			// 17th; on the 20th it picks the 13th.
			Rectangle day = Find(view.UIElement, DateTime.Today.AddDays(DateTime.Today.Day < 15 ? 7 : -7));
			using (Bitmap bitmap = new Bitmap(view.Width, view.Height))
			{
				view.DrawToBitmap(bitmap, new Rectangle(Point.Empty, view.Size));
				// The sample point is 2 pixels inside the cell's top-left corner, clear of its
				// edge. Comparing ToArgb values lets a named color match a drawn pixel.
				Assert.Equal(Color.Yellow.ToArgb(), bitmap.GetPixel(day.X + 2, day.Y + 2).ToArgb());
			}
			Assert.True(grid.Height > 150);
		});
	}

	private static bool Yellow(UltraMonthViewMulti view, DateTime date)
	{
		Rectangle day = Find(view.UIElement, date);
		// An empty rectangle would send the pixel read to the control's corner. Failing here names
		// the missing day instead of reporting a misleading color.
		Assert.False(day.IsEmpty);
		using (Bitmap bitmap = new Bitmap(view.Width, view.Height))
		{
			view.DrawToBitmap(bitmap, new Rectangle(Point.Empty, view.Size));
			return bitmap.GetPixel(day.X + 2, day.Y + 2).ToArgb() == Color.Yellow.ToArgb();
		}
	}

	// Alternate months show only with the box ticked, counted from the current month (the next month alternates, this one doesn't).
	[Fact]
	public void AlternateMonths_ShowOnlyWhenTicked_AndTheMonthAfterThisOneAlternates()
	{
		Run((form, view) =>
		{
			Field<ListBox>(form, "listBoxLookAppearances").SelectedItem = PropertyIds.AlternateMonthDayAppearance;
			view.CalendarLook.AlternateMonthDayAppearance.BackColor = Color.Yellow;
			// Day 10 exists in every month, so both dates are valid whatever today is.
			DateTime thisMonth = new DateTime(DateTime.Today.Year, DateTime.Today.Month, 10), nextMonth = thisMonth.AddMonths(1);

			Assert.False(Field<CheckBox>(form, "chkUseAlternateMonthAppearance").Checked);
			// Order matters here: first, with the box clear, next month is not yellow; then, after
			// the box is ticked, next month is yellow while this month stays plain.
			Assert.False(Yellow(view, nextMonth));
			Field<CheckBox>(form, "chkUseAlternateMonthAppearance").Checked = true;
			Assert.True(Yellow(view, nextMonth));
			Assert.False(Yellow(view, thisMonth));
		});
	}

	[Fact]
	public void ADragWithExtendedDaySelection_SelectsTheDaysBetween()
	{
		Run((form, view) =>
		{
			DateTime first = new DateTime(DateTime.Today.Year, DateTime.Today.Month, 8);
			Rectangle from = Find(view.UIElement, first), to = Find(view.UIElement, first.AddDays(3));
			// The protected mouse handlers are called directly, so the control's own hit testing
			// and selection logic runs without real input.
			MethodInfo down = typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic), move = typeof(Control).GetMethod("OnMouseMove", BindingFlags.Instance | BindingFlags.NonPublic);
			down.Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 1, from.X + 2, from.Y + 2, 0) });
			// A move with the left button held and a click count of 0 acts as a drag. From the 8th
			// to the 11th covers 4 days counting both ends, which matches the asserted count.
			move.Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 0, to.X + 2, to.Y + 2, 0) });

			Assert.Equal(SelectType.Extended, view.CalendarInfo.SelectTypeDay);
			Assert.Equal(4, view.CalendarInfo.SelectedDateRanges.SelectedDaysCount);
		});
	}

	[Fact]
	public void AnAddedDateButton_ShowsInTheDropDown_AndPicksItsDate()
	{
		Run((form, view) =>
		{
			Field<TabControl>(form, "tabControl1").SelectedTab = Field<TabPage>(form, "tabPageCalendarCombo3");
			Field<TextBox>(form, "txtDateButtonCaption").Text = "Birthday";
			Field<ComboBox>(form, "cboDateButtonType").SelectedItem = DateButtonType.Custom;
			Field<Button>(form, "btnAddDateButton").PerformClick();
			UltraCalendarCombo combo = Field<UltraCalendarCombo>(form, "ultraCalendarCombo1");
			// The arrow drops the combo's calendar down: its date buttons share the line under the months; the added one is on the right.
			typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(combo, new object[] { new MouseEventArgs(MouseButtons.Left, 1, combo.ClientSize.Width - 5, combo.ClientSize.Height / 2, 0) });
			UltraMonthViewMulti dropDownView = (UltraMonthViewMulti)typeof(UltraCalendarCombo).GetField("dropDownView", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(combo);
			// Ordering the drop-down's buttons by their left edge and taking the last gives the
			// rightmost button, where the newly added one sits.
			Button added = dropDownView.Parent.Controls.OfType<Button>().OrderBy(b => b.Left).Last();
			Assert.Equal("Birthday", added.Text);
			added.PerformClick();

			// Two buttons are expected: the one the combo had before, plus the one just added.
			Assert.Equal(2, combo.DateButtons.Count);
			Assert.Equal(Field<UltraCalendarCombo>(form, "ultraCalendarComboDateButtonDate").Value, combo.Value);
		});
	}
}
