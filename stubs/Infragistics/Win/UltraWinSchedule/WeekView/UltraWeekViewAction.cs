// Stand-in for the vendor control library (not its code): the actions the week view performs (on its calendar's active day).
namespace Infragistics.Win.UltraWinSchedule.WeekView
{
	public enum UltraWeekViewAction
	{
		/// <summary>Makes today the active day.</summary>
		ActivateToday,
		/// <summary>Moves the active day one day on (needs an active day).</summary>
		NextDay,
		/// <summary>Moves the active day one day back (needs an active day).</summary>
		PreviousDay,
		/// <summary>Moves the active day one week on (needs an active day).</summary>
		NextWeek,
		/// <summary>Moves the active day one week back (needs an active day).</summary>
		PreviousWeek,
	}
}
