// Stand-in for the vendor control library (not its code): a day of the week of a calendar.
using System.Globalization;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DayOfWeek
	{
		internal DayOfWeek(System.DayOfWeek dayOfTheWeek)
		{
			this.DayOfTheWeek = dayOfTheWeek;
		}

		public System.DayOfWeek DayOfTheWeek { get; private set; }

		/// <summary>The day's full name in the current culture.</summary>
		public string LongDescriptionResolved
		{
			get { return CultureInfo.CurrentCulture.DateTimeFormat.GetDayName(this.DayOfTheWeek); }
		}
	}
}
