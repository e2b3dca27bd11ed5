/*
 * These tests check Form1's start-up values, its option controls, its right-click menus and the
 * property window it opens. Run shows a fresh form and, when the test ends, closes every owned
 * window before the form itself. The other helpers act through the same paths real input takes.
 * Field and Raise reach private controls and protected handlers by reflection. Choose selects
 * combo items. RightClick finds the index-th UI element of a given type and right-clicks its
 * centre, so the form's menu handlers see that element.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.MonthViewMulti;
using MonthViewMultiProps;
using Xunit;
using Day = Infragistics.Win.UltraWinSchedule.Day;

public class Form1Tests
{
	private static T Field<T>(Form1 form, string name)
	{
		return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	private static void Raise(object target, string onMethod, EventArgs args)
	{
		// GetMethod with Instance and NonPublic also finds protected handlers inherited from a
		// base class, such as OnMouseDown or OnClick.
		target.GetType().GetMethod(onMethod, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, new object[] { args });
	}

	private static void Run(Action<Form1> test)
	{
		Form1 form = new Form1();
		try
		{
			form.Show();
			test(form);
		}
		finally
		{
			// Property windows opened from the look menus are owned by the form. Closing them
			// first means no window is left open after the test.
			foreach (Form owned in form.OwnedForms)
				owned.Close();
			form.Close();
		}
	}

	private static void Choose(Form1 form, string combo, object value)
	{
		ComboBox box = Field<ComboBox>(form, combo);
		// IndexOf compares with Equals, so both enum values and strings such as "3, 2" match the
		// stored items. A missing value gives -1, which clears the selection.
		box.SelectedIndex = box.Items.IndexOf(value);
	}

	private static UIElement RightClick(Form1 form, Type type, int index)
	{
		UltraMonthViewMulti view = Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
		List<UIElement> found = new List<UIElement>();
		Action<UIElement> walk = null;
		// The walk visits depth-first and collects every element of the type, so index counts in
		// that order. An index past the end throws before any click.
		walk = e =>
		{
			e.VerifyChildElements();
			foreach (UIElement child in e.ChildElements)
			{
				if (type.IsInstanceOfType(child))
					found.Add(child);
				walk(child);
			}
		};
		walk(view.UIElement);
		Rectangle r = found[index].Rect;
		Raise(view, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, r.X + r.Width / 2, r.Y + r.Height / 2, 0));
		return found[index];
	}

	[Fact]
	public void Load_PushesTheDefaultsToBothControls()
	{
		Run(form =>
		{
			UltraMonthViewMulti view = Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
			UltraCalendarCombo combo = Field<UltraCalendarCombo>(form, "ultraCalendarCombo1");
			// Load's defaults show up on the month view, on the combo, and as the 15 entries of
			// the look list.
			Assert.Equal(MonthHeaderCaptionStyle.LongDescription, view.MonthHeaderCaptionStyle);
			Assert.Equal(UIElementBorderStyle.RaisedSoft, combo.BorderStyleDropDown);
			Assert.Equal("MM/dd/yyyy", combo.Format);
			Assert.Equal(15, Field<ListBox>(form, "listBoxLookAppearances").Items.Count);
		});
	}

	[Fact]
	public void Combos_CheckBoxes_AndSizes_SetTheControls()
	{
		Run(form =>
		{
			UltraMonthViewMulti view = Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
			UltraCalendarCombo combo = Field<UltraCalendarCombo>(form, "ultraCalendarCombo1");
			Choose(form, "cboBorderStyle", UIElementBorderStyle.Solid);
			Choose(form, "cboMonthDimensions", "3, 2");
			// The box is flipped whatever its starting state, so its change handler runs for
			// certain.
			Field<CheckBox>(form, "chkWeekNumbers").Checked = !Field<CheckBox>(form, "chkWeekNumbers").Checked;
			Field<TextBox>(form, "txtNullDateLabel").Text = "(none)";
			Assert.Equal(UIElementBorderStyle.Solid, view.BorderStyle);
			Assert.Equal(UIElementBorderStyle.Solid, combo.BorderStyle);
			// One combo sets the border on both the view and the combo, and "3, 2" becomes a Size
			// of 3 by 2.
			Assert.Equal(new Size(3, 2), view.MonthDimensions);
			Assert.Equal(Field<CheckBox>(form, "chkWeekNumbers").Checked, combo.WeekNumbersVisible);
			Assert.Equal("(none)", combo.NullDateLabel);
		});
	}

	[Fact]
	public void MonthDimensions32_LaysOutSixMonths()
	{
		Run(form =>
		{
			UltraMonthViewMulti view = Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
			// The view starts with 4 months; the 3 by 2 layout then shows 6.
			Assert.Equal(4, view.VisibleMonths.Count);
			Choose(form, "cboMonthDimensions", "3, 2");
			Assert.Equal(6, view.VisibleMonths.Count);
		});
	}

	[Fact]
	public void MaxDate_GreysTheDaysAfterIt_AndTheyCannotBeSelected()
	{
		Run(form =>
		{
			UltraMonthViewMulti view = Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
			Month month = view.VisibleMonths[0].Month;
			DateTime first = new DateTime(month.Year.YearNumber, month.MonthNumber, 1);
			// The max date is the last day of the first visible month; for March 2024 that is
			// March 31.
			Field<UltraCalendarCombo>(form, "ultraCalendarComboMaxDate").Value = first.AddMonths(1).AddDays(-1);
			List<DayUIElement> days = new List<DayUIElement>();
			Action<UIElement> walk = null;
			walk = e => { e.VerifyChildElements(); foreach (UIElement c in e.ChildElements) { if (c is DayUIElement) days.Add((DayUIElement)c); walk(c); } };
			walk(view.UIElement);
			// The 15th of the next month lies past the max date, for March that is April 15. It is
			// still on screen because several months are shown.
			DayUIElement late = days.First(d => !d.IsTrailingDay && d.Date == first.AddMonths(1).AddDays(14));
			Raise(view, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, late.Rect.X + late.Rect.Width / 2, late.Rect.Y + late.Rect.Height / 2, 0));
			Assert.False(late.Day.Selected);
			using (Bitmap face = new Bitmap(view.Width, view.Height))
			{
				view.DrawToBitmap(face, new Rectangle(Point.Empty, view.Size));
				Rectangle r = late.Rect;
				// Every pixel in the cell must be lighter than 0.4 brightness, so any dark drawing
				// inside the day fails the test.
				for (int x = r.Left; x < r.Right; x++)
					for (int y = r.Top; y < r.Bottom; y++)
						Assert.True(face.GetPixel(x, y).GetBrightness() > 0.4f);
			}
		});
	}

	[Fact]
	public void AddDateButton_AddsTheChosenButton()
	{
		Run(form =>
		{
			UltraCalendarCombo combo = Field<UltraCalendarCombo>(form, "ultraCalendarCombo1");
			int before = combo.DateButtons.Count;
			Choose(form, "cboDateButtonType", DateButtonType.Custom);
			Field<TextBox>(form, "txtDateButtonCaption").Text = "Launch";
			Raise(Field<Button>(form, "btnAddDateButton"), "OnClick", EventArgs.Empty);
			Assert.Equal("Launch", combo.DateButtons[before].Caption);
			Assert.Equal(DateButtonType.Custom, combo.DateButtons[before].Type);
		});
	}

	[Fact]
	public void RightClickOnADay_AndDisablingIt_KeepsTheMenuInStep()
	{
		Run(form =>
		{
			// The 11th day element in tree order is right-clicked, which sets up the day menu for
			// that day.
			Day day = ((DayUIElement)RightClick(form, typeof(DayUIElement), 10)).Day;
			MenuItem infoDay = Field<MenuItem>(form, "menuItemInfoDay");
			Assert.True(infoDay.Visible);
			infoDay.PerformClick();
			Assert.False(day.Enabled);
			RightClick(form, typeof(DayUIElement), 10);
			// A second right-click rebuilds the menu from the now-disabled day, and the item's
			// check mark follows it.
			Assert.False(infoDay.Checked);
		});
	}

	[Fact]
	public void LookItems_OpenOnePropertyWindow()
	{
		Run(form =>
		{
			Day day = ((DayUIElement)RightClick(form, typeof(DayUIElement), 12)).Day;
			Field<MenuItem>(form, "menuItemLookDay").PerformClick();
			Field<MenuItem>(form, "menuItemLookDayOfMonth").PerformClick();
			// Two look items were clicked, yet Single demands exactly one owned window, so the
			// second click must reuse the first window.
			PropForm window = Assert.IsType<PropForm>(form.OwnedForms.Single());
			PropertyGrid grid = (PropertyGrid)window.Controls.Find("propertyGridAppearance", true).Single();
			// DaysOfMonthLook is indexed by the day's number, and the grid must edit that very
			// object.
			Assert.Same(Field<UltraCalendarLook>(form, "ultraCalendarLook1").DaysOfMonthLook[day.DayNumber], grid.SelectedObject);
			Assert.EndsWith(" Properties", window.Text);
		});
	}

	[Fact]
	public void PropForm_ViewDescription_TogglesTheGridsHelp()
	{
		PropForm window = new PropForm();
		try
		{
			window.Show();
			PropertyGrid grid = (PropertyGrid)window.Controls.Find("propertyGridAppearance", true).Single();
			MenuItem description = window.Menu.MenuItems[0].MenuItems.Cast<MenuItem>().First(m => m.Text == "&Description");
			// The state is read before the click, so the check holds whichever way help starts.
			bool before = grid.HelpVisible;
			description.PerformClick();
			Assert.Equal(!before, grid.HelpVisible);
			Assert.Equal(grid.HelpVisible, description.Checked);
		}
		finally
		{
			window.Close();
		}
	}
}
