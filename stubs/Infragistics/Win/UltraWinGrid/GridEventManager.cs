// Stand-in for the vendor control library (not its code): turns the grid's events on and off.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinGrid
{
	public class GridEventManager
	{
		private readonly HashSet<GridEventIds> disabled = new HashSet<GridEventIds>();

		internal GridEventManager()
		{
		}

		public void SetEnabled(GridEventIds eventId, bool enabled)
		{
			if (enabled)
				this.disabled.Remove(eventId);
			else
				this.disabled.Add(eventId);
		}

		public bool IsEnabled(GridEventIds eventId)
		{
			return !this.disabled.Contains(eventId);
		}
	}
}
