// Stand-in for the vendor control library (not its code): the element of one month of a multi-month calendar (its header, day-of-week headers and weeks).
namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti
{
	public class MonthUIElement : UIElement
	{
		internal MonthUIElement(UIElement parent, VisibleMonth visibleMonth)
			: base(parent)
		{
			this.VisibleMonth = visibleMonth;
			this.PrimaryContext = visibleMonth.Month;
		}

		public VisibleMonth VisibleMonth { get; private set; }
	}
}
