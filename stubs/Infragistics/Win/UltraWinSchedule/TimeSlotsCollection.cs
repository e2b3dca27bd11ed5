// Stand-in for the vendor control library (not its code): the time slots of a day view, one for each half hour of the day.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeSlotsCollection : IEnumerable<TimeSlot>
	{
		private readonly List<TimeSlot> slots = new List<TimeSlot>();

		internal TimeSlotsCollection()
		{
			for (int minutes = 0; minutes < 24 * 60; minutes += 30)
				this.slots.Add(new TimeSlot(System.TimeSpan.FromMinutes(minutes), System.TimeSpan.FromMinutes(minutes + 30)));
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
