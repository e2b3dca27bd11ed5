// Stand-in for the vendor control library (not its code): the month view schedule control.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraMonthViewSingle : UltraMonthViewSingleBase
	{
		public int VisibleWeeks { get; set; }

		/// <summary>Puts VisibleWeeks back to its default.</summary>
		public void ResetVisibleWeeks()
		{
			this.VisibleWeeks = 0;
		}
		public WeekendDisplayStyleEnum WeekendDisplayStyle { get; set; }
		public WeekHeaderDisplayStyle WeekHeaderDisplayStyle { get; set; }

		public MonthViewSingle.UltraMonthViewSingleState CurrentState
		{
			get { return (MonthViewSingle.UltraMonthViewSingleState)this.DayState; }
		}

		public MonthViewSingle.KeyActionMappings KeyActionMappings { get; } = new MonthViewSingle.KeyActionMappings();

		/// <summary>Performs the action as a key would (the shift and control flags are kept by no action here).</summary>
		public bool PerformAction(MonthViewSingle.UltraMonthViewSingleAction action, bool shift, bool control)
		{
			return this.PerformDayAction(action.ToString());
		}
	}
}
