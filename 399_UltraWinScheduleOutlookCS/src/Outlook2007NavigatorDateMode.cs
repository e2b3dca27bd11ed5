namespace UltraWinSchedule_Outlook_CS
{
	/// <summary>
	/// The view the <see cref="Outlook2007Navigator"/> shows as current; it decides how far its arrows move.
	/// </summary>
	public enum Outlook2007NavigatorDateMode
	{
		Day,
		Week,
		Month
	}
}
