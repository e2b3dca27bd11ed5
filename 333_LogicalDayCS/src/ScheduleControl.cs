/*
 * Lists the schedule views, numbered from zero in declared order.
 */
namespace LogicalDay_CS
{
	public enum ScheduleControl
	{
		DayView = 0,
		WeekView,
		MonthViewSingle,
		MonthViewMulti,
		Timeline,
	}
}
