// Stand-in for the vendor control library (not its code): the day numbers of every month of a calendar.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DaysOfMonthCollection
	{
		/// <summary>The calendar the items are of (their Enabled changes redraw its views).</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private readonly Dictionary<int, DayOfMonth> items = new Dictionary<int, DayOfMonth>();

		/// <summary>The item (made on first use).</summary>
		public DayOfMonth this[int dayNumber]
		{
			get
			{
				DayOfMonth item;
				if (!this.items.TryGetValue(dayNumber, out item))
					this.items[dayNumber] = item = new DayOfMonth(dayNumber) { CalendarInfo = this.CalendarInfo };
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
