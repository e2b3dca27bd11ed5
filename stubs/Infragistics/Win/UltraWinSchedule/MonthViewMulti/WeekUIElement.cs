// Stand-in for the vendor control library (not its code): the element of one week (a row of days) in a month of a multi-month calendar.
namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti
{
	public class WeekUIElement : UIElement
	{
		internal WeekUIElement(UIElement parent, Week week)
			: base(parent)
		{
			this.Week = week;
			this.PrimaryContext = week;
		}

		public Week Week { get; private set; }
	}
}
