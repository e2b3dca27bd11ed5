// Stand-in for the vendor control library (not its code): the element of one day (a column) of a day view, the parent of its time slots (its context is the day's date).
namespace Infragistics.Win.UltraWinSchedule.DayView
{
	internal class DayUIElement : UIElement
	{
		public DayUIElement(UIElement parent, System.DateTime date)
			: base(parent)
		{
			this.PrimaryContext = date.Date;
		}
	}
}
