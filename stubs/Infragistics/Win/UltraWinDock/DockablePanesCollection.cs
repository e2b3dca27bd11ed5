// Stand-in for the vendor control library (not its code): the child panes of a dock area pane.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinDock
{
	public class DockablePanesCollection : IEnumerable<DockablePaneBase>
	{
		private readonly List<DockablePaneBase> panes = new List<DockablePaneBase>();

		public int Count
		{
			get { return this.panes.Count; }
		}

		public DockablePaneBase this[int index]
		{
			get { return this.panes[index]; }
		}

		public void AddRange(DockablePaneBase[] panes)
		{
			this.panes.AddRange(panes);
		}

		public IEnumerator<DockablePaneBase> GetEnumerator()
		{
			return this.panes.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
