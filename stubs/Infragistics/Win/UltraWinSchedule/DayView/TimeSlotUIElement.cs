// Stand-in for the vendor control library (not its code): the element of one time slot of a day in a day view (its context is the time slot; its parent's is the day's date).
namespace Infragistics.Win.UltraWinSchedule.DayView
{
	public class TimeSlotUIElement : UIElement
	{
		public TimeSlotUIElement(UIElement parent, TimeSlot timeSlot)
			: base(parent)
		{
			this.PrimaryContext = timeSlot;
		}
	}
}
