// Stand-in for the vendor control library (not its code): the day number shown in a day of a WeekView.
namespace Infragistics.Win.UltraWinSchedule.WeekView
{
	public class DayNumberUIElement : UIElement
	{
		public DayNumberUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
