using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.MonthViewMulti;
using MonthViewMultiProps;
using Xunit;

public class CalendarInfoTests
{
	internal static void Press(Control target, DayUIElement day, MouseButtons button)
	{
		typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, new object[] { new MouseEventArgs(button, 1, day.Rect.X + day.Rect.Width / 2, day.Rect.Y + day.Rect.Height / 2, 0) });
	}

	// Info Day Of Month and Info Week disable the days they name: a click no longer selects them.
	[Fact]
	public void InfoDayOfMonthAndInfoWeek_DisableTheirDays()
	{
		Form1 form = new Form1();
		try
		{
			form.Show();
			UltraMonthViewMulti view = CalendarSettingsTests.Field<UltraMonthViewMulti>(form, "ultraMonthViewMulti1");
			SelectedDateRanges selected = CalendarSettingsTests.Field<UltraCalendarInfo>(form, "ultraCalendarInfo1").SelectedDateRanges;
			view.UIElement.VerifyChildElements();
			DayUIElement[] days = view.UIElement.ChildElements[0].ChildElements.SelectMany(week => week.ChildElements).OfType<DayUIElement>().Where(d => !d.IsTrailingDay).ToArray();
			// The 23rd's day number, then the 9th's week, is disabled from the day's menu: a click then leaves the day unselected.
			foreach (var pick in new[] { new { Item = "menuItemInfoDayOfMonth", Day = days[22] }, new { Item = "menuItemInfoWeek", Day = days[8] } })
			{
				Press(view, pick.Day, MouseButtons.Right);
				CalendarSettingsTests.Field<MenuItem>(form, pick.Item).PerformClick();
				Press(view, pick.Day, MouseButtons.Left);
				Assert.DoesNotContain(selected.Cast<DateRange>(), range => range.StartDate <= pick.Day.Date && pick.Day.Date <= range.EndDate);
			}
		}
		finally
		{
			form.Close();
		}
	}
}
