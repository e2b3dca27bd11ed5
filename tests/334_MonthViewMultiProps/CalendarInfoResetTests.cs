using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.MonthViewMulti;
using Xunit;

public class CalendarInfoResetTests
{
	// The first month's own days, laid out afresh.
	private static DayUIElement[] Days(UltraMonthViewMulti view)
	{
		view.UIElement.VerifyChildElements();
		return view.UIElement.ChildElements[0].ChildElements.SelectMany(week => week.ChildElements).OfType<DayUIElement>().Where(d => !d.IsTrailingDay).ToArray();
	}

	// Info Day Of Year, Month Of Year and Year disable their days at once (a click no longer selects them),
	// Year's tick stays off when the menu opens again, and Info Reset enables them again.
	[Fact]
	public void InfoDayOfYearMonthOfYearAndYear_DisableTheirDays_UntilInfoReset()
	{
		CalendarLookTests.Run((form, view) =>
		{
			SelectedDateRanges selected = CalendarSettingsTests.Field<UltraCalendarInfo>(form, "ultraCalendarInfo1").SelectedDateRanges;
			foreach (var pick in new[] { new { Item = "menuItemInfoDayOfYear", Day = 23 }, new { Item = "menuItemInfoMonthOfYear", Day = 9 }, new { Item = "menuItemInfoYear", Day = 4 } })
			{
				CalendarInfoTests.Press(view, Days(view)[pick.Day], MouseButtons.Right);
				CalendarSettingsTests.Field<MenuItem>(form, pick.Item).PerformClick();
				CalendarInfoTests.Press(view, Days(view)[pick.Day], MouseButtons.Left);
				Assert.Equal(0, selected.SelectedDaysCount);
				CalendarInfoTests.Press(view, Days(view)[pick.Day], MouseButtons.Right);
				Assert.False(CalendarSettingsTests.Field<MenuItem>(form, pick.Item).Checked);
				CalendarSettingsTests.Field<MenuItem>(form, "menuItemInfoReset").PerformClick();
				CalendarInfoTests.Press(view, Days(view)[pick.Day], MouseButtons.Left);
				Assert.Equal(1, selected.SelectedDaysCount);
				selected.Clear();
			}
		});
	}

	// Day Of Week > Hide takes that weekday out of the months at once; Info Reset shows it again.
	[Fact]
	public void DayOfWeekHide_RemovesTheWeekday_UntilInfoReset()
	{
		CalendarLookTests.Run((form, view) =>
		{
			// The day's menu offers its day of the week (the form shows no day-of-week headers).
			DayUIElement day = Days(view)[3];
			CalendarInfoTests.Press(view, day, MouseButtons.Right);
			CalendarSettingsTests.Field<MenuItem>(form, "menuItemDOWHide").PerformClick();
			System.DayOfWeek hidden = day.Date.DayOfWeek;
			Assert.DoesNotContain(Days(view), d => d.Date.DayOfWeek == hidden);
			CalendarSettingsTests.Field<MenuItem>(form, "menuItemInfoReset").PerformClick();
			Assert.Contains(Days(view), d => d.Date.DayOfWeek == hidden);
		});
	}
}
