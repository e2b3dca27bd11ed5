using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.MonthViewMulti;
using MonthViewMultiProps;
using Xunit;

public class Issue127CalendarInfoTests
{
	private static void Press(Control target, UIElement element, MouseButtons button)
	{
		typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, new object[] { new MouseEventArgs(button, 1, element.Rect.X + element.Rect.Width / 2, element.Rect.Y + element.Rect.Height / 2, 0) });
	}

	// The first month's own days, laid out afresh.
	private static DayUIElement[] Days(UltraMonthViewMulti view)
	{
		view.UIElement.VerifyChildElements();
		return view.UIElement.ChildElements[0].ChildElements.SelectMany(week => week.ChildElements).OfType<DayUIElement>().Where(d => !d.IsTrailingDay).ToArray();
	}

	// Issue 127, item 3: Info Day Of Year, Month Of Year and Year disable their days at once (a click no longer selects them),
	// Year's tick stays off when the menu opens again, and Info Reset enables them again.
	[Fact]
	public void InfoDayOfYearMonthOfYearAndYear_DisableTheirDays_UntilInfoReset()
	{
		Form1 form = new Form1();
		try
		{
			form.Show();
			UltraMonthViewMulti view = Issue112CalendarSettingsTests.Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
			SelectedDateRanges selected = Issue112CalendarSettingsTests.Field<UltraCalendarInfo>(form, "ultraCalendarInfo1").SelectedDateRanges;
			foreach (var pick in new[] { new { Item = "menuItemInfoDayOfYear", Day = 23 }, new { Item = "menuItemInfoMonthOfYear", Day = 9 }, new { Item = "menuItemInfoYear", Day = 4 } })
			{
				Press(view, Days(view)[pick.Day], MouseButtons.Right);
				Issue112CalendarSettingsTests.Field<MenuItem>(form, pick.Item).PerformClick();
				Press(view, Days(view)[pick.Day], MouseButtons.Left);
				Assert.Equal(0, selected.SelectedDaysCount);
				Press(view, Days(view)[pick.Day], MouseButtons.Right);
				Assert.False(Issue112CalendarSettingsTests.Field<MenuItem>(form, pick.Item).Checked);
				Issue112CalendarSettingsTests.Field<MenuItem>(form, "menuItemInfoReset").PerformClick();
				Press(view, Days(view)[pick.Day], MouseButtons.Left);
				Assert.Equal(1, selected.SelectedDaysCount);
				selected.Clear();
			}
		}
		finally
		{
			form.Close();
		}
	}

	// Issue 127, item 3: Day Of Week > Hide takes that weekday out of the months at once; Info Reset shows it again.
	[Fact]
	public void DayOfWeekHide_RemovesTheWeekday_UntilInfoReset()
	{
		Form1 form = new Form1();
		try
		{
			form.Show();
			UltraMonthViewMulti view = Issue112CalendarSettingsTests.Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
			// The day's menu offers its day of the week (the form shows no day-of-week headers).
			DayUIElement day = Days(view)[3];
			Press(view, day, MouseButtons.Right);
			Issue112CalendarSettingsTests.Field<MenuItem>(form, "menuItemDOWHide").PerformClick();
			System.DayOfWeek hidden = day.Date.DayOfWeek;
			Assert.DoesNotContain(Days(view), d => d.Date.DayOfWeek == hidden);
			Issue112CalendarSettingsTests.Field<MenuItem>(form, "menuItemInfoReset").PerformClick();
			Assert.Contains(Days(view), d => d.Date.DayOfWeek == hidden);
		}
		finally
		{
			form.Close();
		}
	}
}
