// Stand-in for the vendor control library (not its code): the looks of the days of the week.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DaysOfWeekLookCollection
	{
		private readonly Dictionary<System.DayOfWeek, DayOfWeekLook> items = new Dictionary<System.DayOfWeek, DayOfWeekLook>();

		/// <summary>The look of the day of the week (made on first use).</summary>
		public DayOfWeekLook this[System.DayOfWeek dayOfWeek]
		{
			get
			{
				DayOfWeekLook look;
				if (!this.items.TryGetValue(dayOfWeek, out look))
					this.items[dayOfWeek] = look = new DayOfWeekLook();
				return look;
			}
		}
	}
}
