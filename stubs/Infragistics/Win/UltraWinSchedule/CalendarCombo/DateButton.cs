// Stand-in for the vendor control library (not its code): a button of a calendar combo's drop-down that picks a date (by default today).
namespace Infragistics.Win.UltraWinSchedule.CalendarCombo
{
	public class DateButton
	{
		public string Caption { get; set; }
		public UltraWinSchedule.DateButtonType Type { get; set; }
		public System.DateTime Date { get; set; }
		public string ToolTip { get; set; }
		public UltraWinSchedule.DateButtonAction Action { get; set; }
	}
}
