// Stand-in for the vendor control library (not its code): the week numbers of every year of a calendar.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class WeeksOfYearCollection
	{
		/// <summary>The calendar the items are of (their Enabled changes redraw its views).</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private readonly Dictionary<int, WeekOfYear> items = new Dictionary<int, WeekOfYear>();

		/// <summary>The item (made on first use).</summary>
		public WeekOfYear this[int weekNumber]
		{
			get
			{
				WeekOfYear item;
				if (!this.items.TryGetValue(weekNumber, out item))
					this.items[weekNumber] = item = new WeekOfYear(weekNumber) { CalendarInfo = this.CalendarInfo };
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
