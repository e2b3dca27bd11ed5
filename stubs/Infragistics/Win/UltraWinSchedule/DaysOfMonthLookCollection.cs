// Stand-in for the vendor control library (not its code): the looks of the day numbers of every month.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DaysOfMonthLookCollection
	{
		private readonly Dictionary<int, DayLook> items = new Dictionary<int, DayLook>();

		/// <summary>The item (made on first use).</summary>
		public DayLook this[int dayNumber]
		{
			get
			{
				DayLook item;
				if (!this.items.TryGetValue(dayNumber, out item))
					this.items[dayNumber] = item = new DayLook();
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
