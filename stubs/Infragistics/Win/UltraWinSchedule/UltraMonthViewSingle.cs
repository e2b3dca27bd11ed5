// Stand-in for the vendor control library (not its code): the month view schedule control.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraMonthViewSingle : UltraMonthViewSingleBase
	{
		private int visibleWeeks;

		/// <summary>How many weeks the view shows (0: six); a change draws the view again.</summary>
		public int VisibleWeeks
		{
			get { return this.visibleWeeks; }
			set { this.visibleWeeks = value; this.Invalidate(); }
		}

		/// <summary>Puts VisibleWeeks back to its default.</summary>
		public void ResetVisibleWeeks()
		{
			this.VisibleWeeks = 0;
		}
		public WeekendDisplayStyleEnum WeekendDisplayStyle { get; set; }
		private WeekHeaderDisplayStyle weekHeaderDisplayStyle;

		/// <summary>Which headers the weeks show left of their days; a change draws the view again.</summary>
		public WeekHeaderDisplayStyle WeekHeaderDisplayStyle
		{
			get { return this.weekHeaderDisplayStyle; }
			set { this.weekHeaderDisplayStyle = value; this.Invalidate(); }
		}

		/// <summary>The week's header: its first and last days, its first day only (AbbreviatedName), or its month and number.</summary>
		internal override string WeekHeaderText(Week week)
		{
			switch (this.weekHeaderDisplayStyle)
			{
				case WeekHeaderDisplayStyle.None:
					return null;
				case WeekHeaderDisplayStyle.AbbreviatedName:
					return week.FirstDate.ToString("MMM d");
				case WeekHeaderDisplayStyle.MonthAndWeekNumber:
					return week.FirstDate.ToString("MMM") + " " + week.WeekNumber;
				default:
					return week.FirstDate.ToString("MMM d") + " - " + week.LastDate.ToString("MMM d");
			}
		}

		public MonthViewSingle.UltraMonthViewSingleState CurrentState
		{
			get { return (MonthViewSingle.UltraMonthViewSingleState)this.DayState; }
		}

		public MonthViewSingle.KeyActionMappings KeyActionMappings { get; } = new MonthViewSingle.KeyActionMappings();

		/// <summary>Performs the action as a key would, with the shift and control keys held as the flags say.</summary>
		public bool PerformAction(MonthViewSingle.UltraMonthViewSingleAction action, bool shift, bool control)
		{
			return this.PerformDayAction(action.ToString(), shift, control);
		}
	}
}
