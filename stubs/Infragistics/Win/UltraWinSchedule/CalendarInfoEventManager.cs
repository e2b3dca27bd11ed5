// Stand-in for the vendor control library (not its code): turns the events of a calendar on and off.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class CalendarInfoEventManager
	{
		private readonly HashSet<CalendarInfoEventIds> disabled = new HashSet<CalendarInfoEventIds>();

		internal CalendarInfoEventManager()
		{
		}

		public void SetEnabled(CalendarInfoEventIds eventId, bool enabled)
		{
			if (enabled)
				this.disabled.Remove(eventId);
			else
				this.disabled.Add(eventId);
		}

		public bool IsEnabled(CalendarInfoEventIds eventId)
		{
			return !this.disabled.Contains(eventId);
		}
	}
}
