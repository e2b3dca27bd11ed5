// Stand-in for the vendor control library (not its code): the time slots of a day view, one for each interval of the day (the day view's TimeSlotInterval, half an hour by default).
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

		/// <summary>The slots of the day view (each knows its view).</summary>
		internal TimeSlotsCollection(UltraDayView dayView)
		{
			int length = dayView != null ? (int)dayView.TimeSlotInterval : 30;
			for (int minutes = 0; minutes < 24 * 60; minutes += length)
				this.slots.Add(new TimeSlot(System.TimeSpan.FromMinutes(minutes), System.TimeSpan.FromMinutes(minutes + length)) { DayView = dayView });
		}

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
