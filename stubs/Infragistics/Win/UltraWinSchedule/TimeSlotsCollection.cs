// Stand-in for the vendor control library (not its code): the time slots of a day view, one for each interval of the calendar's logical day (the day view's TimeSlotInterval, half an hour by default).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeSlotsCollection : IEnumerable<TimeSlot>
	{
		private readonly List<TimeSlot> slots = new List<TimeSlot>();

		internal TimeSlotsCollection()
			: this(null)
		{
		}

		/// <summary>The slots of the day view (each knows its view), over its calendar's logical day.</summary>
		internal TimeSlotsCollection(UltraDayView dayView)
		{
			int length = dayView != null ? (int)dayView.TimeSlotInterval : 30;
			this.Offset = dayView != null ? dayView.CalendarInfo.LogicalDayOffset : System.TimeSpan.Zero;
			this.Duration = dayView != null ? dayView.CalendarInfo.LogicalDayDuration : System.TimeSpan.FromDays(1);
			for (int minutes = 0; minutes < this.Duration.TotalMinutes; minutes += length)
				this.slots.Add(new TimeSlot(this.Offset + System.TimeSpan.FromMinutes(minutes), this.Offset + System.TimeSpan.FromMinutes(minutes + length)) { DayView = dayView });
		}

		/// <summary>The logical day the slots were made for: its start from midnight and its length.</summary>
		internal System.TimeSpan Offset { get; private set; }
		internal System.TimeSpan Duration { get; private set; }

		public int Count
		{
			get { return this.slots.Count; }
		}

		public TimeSlot this[int index]
		{
			get { return this.slots[index]; }
		}

		public IEnumerator<TimeSlot> GetEnumerator()
		{
			return this.slots.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
