// Stand-in for the vendor control library (not its code): the element of one day in a MonthViewSingle (its context is the day's date).
namespace Infragistics.Win.UltraWinSchedule.MonthViewSingle
{
	public class DayUIElement : UIElement
	{
		public DayUIElement(UIElement parent, System.DateTime date)
			: base(parent)
		{
			this.Date = date.Date;
			this.PrimaryContext = this.Date;
		}

		public System.DateTime Date { get; private set; }
	}
}
