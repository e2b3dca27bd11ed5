// Stand-in for the vendor control library (not its code): the looks of the days of every year, by month and day.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DaysOfYearLookCollection
	{
		private readonly Dictionary<int, DayLook> items = new Dictionary<int, DayLook>();

		/// <summary>The item (made on first use).</summary>
		public DayLook this[int month, int day]
		{
			get
			{
				DayLook item;
				if (!this.items.TryGetValue(month * 100 + day, out item))
					this.items[month * 100 + day] = item = new DayLook();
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
