// Stand-in for the vendor control library (not its code): a range of date and times.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DateTimeRange
	{
		public DateTimeRange(DateTime startDateTime, DateTime endDateTime)
		{
			this.StartDateTime = startDateTime;
			this.EndDateTime = endDateTime;
		}

		public DateTime StartDateTime { get; private set; }
		public DateTime EndDateTime { get; private set; }
	}
}
