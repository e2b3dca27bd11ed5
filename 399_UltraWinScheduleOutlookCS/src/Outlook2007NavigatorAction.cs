namespace UltraWinSchedule_Outlook_CS
{
	/// <summary>
	/// What a button of the <see cref="Outlook2007Navigator"/> asks the form to do.
	/// </summary>
	public enum Outlook2007NavigatorAction
	{
		NavigateLeftDay,
		NavigateRightDay,
		NavigateLeftWeek,
		NavigateRightWeek,
		NavigateLeftMonth,
		NavigateRightMonth,
		ShowDay,
		ShowWorkWeek,
		ShowWeek,
		ShowMonth,
		ShowSingleWeekDenseMode,
		ShowSingleWeekMediumMode
	}
}
