// Stand-in for the vendor control library (not its code): an owner's time slot settings for one date.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class OwnerDateSettings : OwnerTimeSlotSettings
	{
		public OwnerDateSettings(DateTime date)
		{
			this.Date = date.Date;
		}

		public DateTime Date { get; private set; }
	}
}
