// Stand-in for the vendor control library (not its code): the element covering a day view (the stand-in lays out no elements under it).
namespace Infragistics.Win.UltraWinSchedule.DayView
{
	public class UltraDayViewUIElement : ControlUIElementBase
	{
		public UltraDayViewUIElement(UltraDayView control)
			: base(control, control, false)
		{
		}
	}
}
