// Stand-in for the vendor control library (not its code): the day that became the calendar's active day.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AfterActiveDayChangedEventArgs : EventArgs
	{
		public AfterActiveDayChangedEventArgs(Day day)
		{
			this.Day = day;
		}

		public Day Day { get; private set; }
	}
}
