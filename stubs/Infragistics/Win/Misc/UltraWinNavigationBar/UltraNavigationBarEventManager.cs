// Stand-in for the vendor control library (not its code): turns a navigation bar's events off and on.
using System.Collections.Generic;

namespace Infragistics.Win.Misc.UltraWinNavigationBar
{
	public class UltraNavigationBarEventManager
	{
		private readonly HashSet<UltraNavigationBarEventIds> disabled = new HashSet<UltraNavigationBarEventIds>();

		public void Disable(UltraNavigationBarEventIds id)
		{
			this.disabled.Add(id);
		}

		public void Enable(UltraNavigationBarEventIds id)
		{
			this.disabled.Remove(id);
		}

		public bool IsEnabled(UltraNavigationBarEventIds id)
		{
			return !this.disabled.Contains(id);
		}
	}
}
