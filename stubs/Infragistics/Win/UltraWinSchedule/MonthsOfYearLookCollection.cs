// Stand-in for the vendor control library (not its code): the looks of the months of every year.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class MonthsOfYearLookCollection
	{
		private readonly Dictionary<int, MonthLook> items = new Dictionary<int, MonthLook>();

		/// <summary>The item (made on first use).</summary>
		public MonthLook this[int monthNumber]
		{
			get
			{
				MonthLook item;
				if (!this.items.TryGetValue(monthNumber, out item))
					this.items[monthNumber] = item = new MonthLook();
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
