// Stand-in for the vendor control library (not its code): a day of a calendar.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Day
	{
		internal Day(DateTime date)
		{
			this.Date = date.Date;
		}

		public DateTime Date { get; private set; }
	}
}
