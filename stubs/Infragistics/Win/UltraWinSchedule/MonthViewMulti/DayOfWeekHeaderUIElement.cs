// Stand-in for the vendor control library (not its code): the header of one day of the week in a month of a multi-month calendar.
namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti
{
	public class DayOfWeekHeaderUIElement : UIElement
	{
		internal DayOfWeekHeaderUIElement(UIElement parent, DayOfWeek dayOfWeek)
			: base(parent)
		{
			this.DayOfWeek = dayOfWeek;
			this.PrimaryContext = dayOfWeek;
		}

		public DayOfWeek DayOfWeek { get; private set; }
	}
}
