// Stand-in for the vendor control library (not its code): an owner's settings for the dates of recurrences.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class OwnerRecurringDateSettingsCollection : IEnumerable<OwnerRecurringDateSettings>
	{
		private readonly List<OwnerRecurringDateSettings> items = new List<OwnerRecurringDateSettings>();

		/// <summary>Called with the settings whose recurrence changed.</summary>
		internal Action<OwnerRecurringDateSettings> RecurrenceChanged { get; set; }

		public int Count
		{
			get { return this.items.Count; }
		}

		public OwnerRecurringDateSettings this[int index]
		{
			get { return this.items[index]; }
		}

		public OwnerRecurringDateSettings Add(DateRecurrence recurrence)
		{
			OwnerRecurringDateSettings settings = new OwnerRecurringDateSettings(recurrence);
			recurrence.Changed = () =>
			{
				if (this.RecurrenceChanged != null)
					this.RecurrenceChanged(settings);
			};
			this.items.Add(settings);
			return settings;
		}

		public bool Remove(OwnerRecurringDateSettings settings)
		{
			return this.items.Remove(settings);
		}

		public void Clear()
		{
			this.items.Clear();
		}

		public IEnumerator<OwnerRecurringDateSettings> GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
