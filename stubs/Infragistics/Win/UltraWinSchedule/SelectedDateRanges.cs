// Stand-in for the vendor control library (not its code): the selected days of a calendar, as ranges.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class SelectedDateRanges : IEnumerable<DateRange>
	{
		private readonly List<DateRange> ranges = new List<DateRange>();

		internal SelectedDateRanges()
		{
		}

		public int Count
		{
			get { return this.ranges.Count; }
		}

		public DateRange this[int index]
		{
			get { return this.ranges[index]; }
		}

		/// <summary>Selects the days from the start's day to the end's day.</summary>
		public DateRange Add(DateTime startDate, DateTime endDate)
		{
			DateRange range = new DateRange(startDate.Date, endDate.Date);
			this.ranges.Add(range);
			return range;
		}

		public void Clear()
		{
			this.ranges.Clear();
		}

		public IEnumerator<DateRange> GetEnumerator()
		{
			return this.ranges.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
