// Stand-in for the vendor control library (not its code): an owner's time slot settings for the dates of a recurrence.
namespace Infragistics.Win.UltraWinSchedule
{
	public class OwnerRecurringDateSettings : OwnerTimeSlotSettings
	{
		public OwnerRecurringDateSettings(DateRecurrence recurrence)
		{
			this.Recurrence = recurrence;
		}

		public DateRecurrence Recurrence { get; private set; }

		public override string ToString()
		{
			return this.Recurrence.Description;
		}
	}
}
