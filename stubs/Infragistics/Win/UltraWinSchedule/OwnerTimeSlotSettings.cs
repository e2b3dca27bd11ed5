// Stand-in for the vendor control library (not its code): the time slot settings of an owner (for a day of the week, a date or a recurrence).
namespace Infragistics.Win.UltraWinSchedule
{
	public abstract class OwnerTimeSlotSettings : TimeSlotSettings
	{
	}
}
