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

		/// <summary>Called after each change (Add, Remove, Clear) when set (the calendar's ranges tell the calendar).</summary>
		internal Action Changed;

		private void OnChanged()
		{
			if (this.Changed != null)
				this.Changed();
		}

		/// <summary>How many different days the ranges hold.</summary>
		public int SelectedDaysCount
		{
			get
			{
				HashSet<DateTime> days = new HashSet<DateTime>();
				foreach (DateRange range in this.ranges)
					for (DateTime day = range.StartDate; day <= range.EndDate; day = day.AddDays(1))
						days.Add(day);
				return days.Count;
			}
		}

		/// <summary>Selects the start's day and the given number of days after it.</summary>
		public DateRange Add(DateTime startDate, int additionalDays)
		{
			return this.Add(startDate, startDate.AddDays(additionalDays));
		}

		/// <summary>Takes the days from the start's day to the end's day out of the ranges.</summary>
		public void Remove(DateTime startDate, DateTime endDate)
		{
			for (DateTime day = startDate.Date; day <= endDate.Date; day = day.AddDays(1))
				this.RemoveDate(day);
		}

		public void CopyTo(DateRange[] array, int index)
		{
			this.ranges.CopyTo(array, index);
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
			// A range given end first is kept start first.
			DateRange range = startDate.Date <= endDate.Date ? new DateRange(startDate.Date, endDate.Date) : new DateRange(endDate.Date, startDate.Date);
			this.ranges.Add(range);
			this.OnChanged();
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
			this.OnChanged();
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
			this.OnChanged();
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
