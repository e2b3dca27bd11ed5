// Stand-in for the vendor control library (not its code): the days of the week of a calendar.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DaysOfWeekCollection : IEnumerable<DayOfWeek>
	{
		/// <summary>The calendar the items are of (their Enabled changes redraw its views).</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private readonly Dictionary<System.DayOfWeek, DayOfWeek> items = new Dictionary<System.DayOfWeek, DayOfWeek>();

		/// <summary>The day of the week (made on first use).</summary>
		public DayOfWeek this[System.DayOfWeek dayOfWeek]
		{
			get
			{
				DayOfWeek item;
				if (!this.items.TryGetValue(dayOfWeek, out item))
					this.items[dayOfWeek] = item = new DayOfWeek(dayOfWeek) { CalendarInfo = this.CalendarInfo };
				return item;
			}
		}

		/// <summary>The seven days, Sunday first.</summary>
		public IEnumerator<DayOfWeek> GetEnumerator()
		{
			for (int day = 0; day < 7; day++)
				yield return this[(System.DayOfWeek)day];
		}

		System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		/// <summary>Every day of the week enabled and shown again.</summary>
		public void Reset()
		{
			foreach (DayOfWeek day in this.items.Values)
			{
				day.Enabled = true;
				day.Visible = true;
			}
		}
	}
}
