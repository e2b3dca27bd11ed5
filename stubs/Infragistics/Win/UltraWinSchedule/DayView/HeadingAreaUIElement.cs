// Stand-in for the vendor control library (not its code): the heading area (the date caption) of a day in a day view.
namespace Infragistics.Win.UltraWinSchedule.DayView
{
	public class HeadingAreaUIElement : UIElement
	{
		public HeadingAreaUIElement(UIElement parent)
			: base(parent)
		{
		}
	}
}
