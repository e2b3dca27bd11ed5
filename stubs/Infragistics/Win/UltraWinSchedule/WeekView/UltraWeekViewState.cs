// Stand-in for the vendor control library (not its code): the states of the week view, as bit flags.
using System;

namespace Infragistics.Win.UltraWinSchedule.WeekView
{
	[Flags]
	public enum UltraWeekViewState
	{
		/// <summary>The calendar has an active day.</summary>
		ActiveDay = 1,
		/// <summary>The active day is today.</summary>
		ActiveDayIsToday = 2,
	}
}
