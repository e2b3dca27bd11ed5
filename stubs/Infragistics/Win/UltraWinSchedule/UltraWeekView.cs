// Stand-in for the vendor control library (not its code): the week view schedule control.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraWeekView : UltraMonthViewSingleBase
	{
		public WeekView.UltraWeekViewState CurrentState
		{
			get { return (WeekView.UltraWeekViewState)this.DayState; }
		}

		public WeekView.KeyActionMappings KeyActionMappings { get; } = new WeekView.KeyActionMappings();

		/// <summary>Performs the action as a key would, with the shift and control keys held as the flags say.</summary>
		public bool PerformAction(WeekView.UltraWeekViewAction action, bool shift, bool control)
		{
			return this.PerformDayAction(action.ToString(), shift, control);
		}
	}
}
