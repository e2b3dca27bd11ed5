// Stand-in for the vendor control library (not its code): switches a tree's events off and on.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class TreeEventManager
	{
		private readonly HashSet<TreeEventIds> disabled = new HashSet<TreeEventIds>();

		public void SetEnabled(TreeEventIds id, bool enabled)
		{
			if (enabled)
				this.disabled.Remove(id);
			else
				this.disabled.Add(id);
		}

		public bool IsEnabled(TreeEventIds id)
		{
			return !this.disabled.Contains(id);
		}
	}
}
