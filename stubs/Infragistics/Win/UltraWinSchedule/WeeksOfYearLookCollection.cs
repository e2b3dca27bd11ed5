// Stand-in for the vendor control library (not its code): the looks of the week numbers of every year.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class WeeksOfYearLookCollection
	{
		private readonly Dictionary<int, WeekLook> items = new Dictionary<int, WeekLook>();

		/// <summary>The item (made on first use).</summary>
		public WeekLook this[int weekNumber]
		{
			get
			{
				WeekLook item;
				if (!this.items.TryGetValue(weekNumber, out item))
					this.items[weekNumber] = item = new WeekLook();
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
