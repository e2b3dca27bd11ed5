// Stand-in for the vendor control library (not its code): the days of every year of a calendar, by month and day.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DaysOfYearCollection
	{
		/// <summary>The calendar the items are of (their Enabled changes redraw its views).</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private readonly Dictionary<int, DayOfYear> items = new Dictionary<int, DayOfYear>();

		/// <summary>The item (made on first use).</summary>
		public DayOfYear this[int month, int day]
		{
			get
			{
				DayOfYear item;
				if (!this.items.TryGetValue(month * 100 + day, out item))
					this.items[month * 100 + day] = item = new DayOfYear(month, day) { CalendarInfo = this.CalendarInfo };
				return item;
			}
		}

		/// <summary>Drops every item, so all take their defaults again.</summary>
		public void Reset()
		{
			this.items.Clear();
		}
	}
}
