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

		/// <summary>Performs the action as a key would (the shift and control flags are kept by no action here).</summary>
		public bool PerformAction(WeekView.UltraWeekViewAction action, bool shift, bool control)
		{
			return this.PerformDayAction(action.ToString());
		}
	}
}
