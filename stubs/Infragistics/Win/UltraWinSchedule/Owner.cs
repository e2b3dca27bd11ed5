// Stand-in for the vendor control library (not its code): a person or resource whose appointments a calendar shows.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Owner
	{
		public Owner(string key, string name)
		{
			this.Key = key;
			this.Name = name;
		}

		public string Key { get; private set; }
		public string Name { get; set; }
		public bool Visible { get; set; } = true;
		public string EmailAddress { get; set; }

		/// <summary>The calendar whose owners hold this owner.</summary>
		public UltraCalendarInfo CalendarInfo { get; internal set; }

		/// <summary>The owner's color scheme in the look (the stand-in gives every owner the look's default scheme).</summary>
		public Outlook2007ColorScheme GetResolvedOutlook2007ColorScheme(UltraCalendarLook calendarLook)
		{
			return calendarLook.Outlook2007ColorSchemes.DefaultScheme;
		}

		public override string ToString()
		{
			return this.Name;
		}
	}
}
