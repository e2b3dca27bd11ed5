// Stand-in for the vendor control library (not its code): the control panes of a dock manager, by index or key.
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinDock
{
	public class DockableControlPanesCollection : ReadOnlyCollection<DockableControlPane>
	{
		public DockableControlPanesCollection(IList<DockableControlPane> panes) : base(panes)
		{
		}

		/// <summary>The pane with the key, else null.</summary>
		public DockableControlPane this[string key]
		{
			get
			{
				foreach (DockableControlPane pane in this)
					if (pane.Key == key)
						return pane;
				return null;
			}
		}
	}
}
