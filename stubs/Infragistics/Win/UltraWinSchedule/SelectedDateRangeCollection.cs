// Stand-in for the vendor control library (not its code): the selected days of a calendar, as ranges (SelectedDateRanges is the calendar's own).
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class SelectedDateRangeCollection : IEnumerable<DateRange>
	{
		private readonly List<DateRange> ranges = new List<DateRange>();

		internal SelectedDateRangeCollection()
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

		/// <summary>Selects the day.</summary>
		public DateRange Add(DateTime date)
		{
			return this.Add(date, date);
		}

		public void Clear()
		{
			this.ranges.Clear();
		}

		/// <summary>Takes the day out of the ranges, splitting a range that holds it.</summary>
		internal void RemoveDate(DateTime date)
		{
			for (int i = this.ranges.Count - 1; i >= 0; i--)
			{
				DateRange range = this.ranges[i];
				if (date < range.StartDate || date > range.EndDate)
					continue;
				this.ranges.RemoveAt(i);
				if (date < range.EndDate)
					this.ranges.Insert(i, new DateRange(date.AddDays(1), range.EndDate));
				if (date > range.StartDate)
					this.ranges.Insert(i, new DateRange(range.StartDate, date.AddDays(-1)));
			}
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
