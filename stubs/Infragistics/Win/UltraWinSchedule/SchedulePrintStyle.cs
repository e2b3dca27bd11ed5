// Stand-in for the vendor control library (not its code): the layout a schedule print document prints in (Day, Week and Month are the names some callers use for the same styles).
namespace Infragistics.Win.UltraWinSchedule
{
	public enum SchedulePrintStyle
	{
		Daily,
		Weekly,
		Monthly,
		TriFold,
		Day = Daily,
		Week = Weekly,
		Month = Monthly,
		Yearly,
		CalendarDetails,
		Memo,
		DailyStyle = Daily,
		WeeklyStyle = Weekly,
		MonthlyStyle = Monthly,
		YearlyStyle = Yearly,
		TrifoldStyle = TriFold,
		CalendarDetailsStyle = CalendarDetails,
		MemoStyle = Memo,
	}
}
