// Stand-in for the vendor control library (not its code): an owner's settings for single dates.
using System;
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class OwnerDateSettingsCollection : IEnumerable<OwnerDateSettings>
	{
		private readonly List<OwnerDateSettings> items = new List<OwnerDateSettings>();

		public int Count
		{
			get { return this.items.Count; }
		}

		/// <summary>The settings for the date (null when it has none).</summary>
		public OwnerDateSettings this[DateTime date]
		{
			get { return this.items.Find(item => item.Date == date.Date); }
		}

		public OwnerDateSettings Add(DateTime date)
		{
			OwnerDateSettings settings = this[date];
			if (settings == null)
				this.items.Add(settings = new OwnerDateSettings(date));
			return settings;
		}

		public bool Remove(OwnerDateSettings settings)
		{
			return this.items.Remove(settings);
		}

		public void Clear()
		{
			this.items.Clear();
		}

		public IEnumerator<OwnerDateSettings> GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
