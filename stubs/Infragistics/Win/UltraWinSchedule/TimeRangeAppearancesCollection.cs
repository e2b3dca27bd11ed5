// Stand-in for the vendor control library (not its code): the time range appearances of a time slot setting.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeRangeAppearancesCollection : IEnumerable<TimeRangeAppearance>
	{
		private readonly List<TimeRangeAppearance> items = new List<TimeRangeAppearance>();

		public int Count
		{
			get { return this.items.Count; }
		}

		/// <summary>The appearance of the time range (null when the range has none).</summary>
		public TimeRangeAppearance this[TimeRange timeRange]
		{
			get { return this.items.Find(item => item.TimeRange.Equals(timeRange)); }
		}

		public TimeRangeAppearance this[int index]
		{
			get { return this.items[index]; }
		}

		public TimeRangeAppearance Add(TimeRange timeRange, AppearanceBase appearance)
		{
			TimeRangeAppearance item = new TimeRangeAppearance(timeRange, appearance);
			this.items.Add(item);
			return item;
		}

		public bool Remove(TimeRange timeRange)
		{
			TimeRangeAppearance item = this[timeRange];
			return item != null && this.items.Remove(item);
		}

		public void Clear()
		{
			this.items.Clear();
		}

		public IEnumerator<TimeRangeAppearance> GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
