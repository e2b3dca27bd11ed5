// Stand-in for the vendor control library (not its code): an owner's settings for each day of the week (made when first asked for).
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DayOfWeekSettingsCollection
	{
		private readonly Dictionary<System.DayOfWeek, DayOfWeekSettings> items = new Dictionary<System.DayOfWeek, DayOfWeekSettings>();

		public DayOfWeekSettings this[System.DayOfWeek dayOfWeek]
		{
			get
			{
				DayOfWeekSettings settings;
				if (!this.items.TryGetValue(dayOfWeek, out settings))
					this.items[dayOfWeek] = settings = new DayOfWeekSettings(dayOfWeek);
				return settings;
			}
		}

		internal void Clear()
		{
			this.items.Clear();
		}
	}
}
