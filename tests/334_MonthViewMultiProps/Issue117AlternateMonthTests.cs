using System;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.MonthViewMulti;
using MonthViewMultiProps;
using Xunit;

public class Issue117AlternateMonthTests
{
	private static T Field<T>(Form1 form, string name)
	{
		return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	private static Rectangle Find(UIElement element, DateTime date)
	{
		element.VerifyChildElements();
		foreach (UIElement child in element.ChildElements)
		{
			DayUIElement day = child as DayUIElement;
			if (day != null && !day.IsTrailingDay && day.Date == date)
				return day.Rect;
			Rectangle found = Find(child, date);
			if (!found.IsEmpty)
				return found;
		}
		return Rectangle.Empty;
	}

	private static bool Yellow(UltraMonthViewMulti view, DateTime date)
	{
		Rectangle day = Find(view.UIElement, date);
		Assert.False(day.IsEmpty);
		using (Bitmap bitmap = new Bitmap(view.Width, view.Height))
		{
			view.DrawToBitmap(bitmap, new Rectangle(Point.Empty, view.Size));
			return bitmap.GetPixel(day.X + 2, day.Y + 2).ToArgb() == Color.Yellow.ToArgb();
		}
	}

	// Issue 117, item 6: alternate months show only with the box ticked, counted from the current month (the next month alternates, this one doesn't).
	[Fact]
	public void AlternateMonths_ShowOnlyWhenTicked_AndTheMonthAfterThisOneAlternates()
	{
		Form1 form = new Form1();
		try
		{
			form.Show();
			Application.DoEvents();
			UltraMonthViewMulti view = Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
			Field<ListBox>(form, "listBoxLookAppearances").SelectedItem = PropertyIds.AlternateMonthDayAppearance;
			view.CalendarLook.AlternateMonthDayAppearance.BackColor = Color.Yellow;
			DateTime thisMonth = new DateTime(DateTime.Today.Year, DateTime.Today.Month, 10), nextMonth = thisMonth.AddMonths(1);

			Assert.False(Field<CheckBox>(form, "chkUseAlternateMonthAppearance").Checked);
			Assert.False(Yellow(view, nextMonth));
			Field<CheckBox>(form, "chkUseAlternateMonthAppearance").Checked = true;
			Assert.True(Yellow(view, nextMonth));
			Assert.False(Yellow(view, thisMonth));
		}
		finally
		{
			form.Close();
		}
	}
}
