// Stand-in for the vendor control library (not its code): the day number shown in a day of a MonthViewSingle.
namespace Infragistics.Win.UltraWinSchedule.MonthViewSingle
{
	public class DayNumberUIElement : UIElement
	{
		public DayNumberUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
