// Stand-in for the vendor control library (not its code): a range of days.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DateRange
	{
		public DateRange(DateTime startDate, DateTime endDate)
		{
			this.StartDate = startDate;
			this.EndDate = endDate;
		}

		public DateTime StartDate { get; private set; }
		public DateTime EndDate { get; private set; }
	}
}
