// Stand-in for the vendor control library (not its code): switches the toolbars manager's events on and off by id.
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbarsEventManager
	{
		private readonly HashSet<ToolbarEventIds> disabled = new HashSet<ToolbarEventIds>();

		internal UltraToolbarsEventManager()
		{
		}

		/// <summary>A disabled event is not raised (ToolClick and ToolValueChanged are the ones the stand-in gates).</summary>
		public void SetEnabled(ToolbarEventIds id, bool enabled)
		{
			if (enabled)
				this.disabled.Remove(id);
			else
				this.disabled.Add(id);
		}

		public bool IsEnabled(ToolbarEventIds id)
		{
			return !this.disabled.Contains(id);
		}
	}
}
