// Stand-in for the vendor control library (not its code): the months of every year of a calendar.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class MonthsOfYearCollection
	{
		/// <summary>The calendar the items are of (their Enabled changes redraw its views).</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private readonly Dictionary<int, MonthOfYear> items = new Dictionary<int, MonthOfYear>();

		/// <summary>The item (made on first use).</summary>
		public MonthOfYear this[int monthNumber]
		{
			get
			{
				MonthOfYear item;
				if (!this.items.TryGetValue(monthNumber, out item))
					this.items[monthNumber] = item = new MonthOfYear(monthNumber) { CalendarInfo = this.CalendarInfo };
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
