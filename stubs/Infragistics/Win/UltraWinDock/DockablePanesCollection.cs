// Stand-in for the vendor control library (not its code): the child panes of a group pane (adding a pane makes the group its parent).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinDock
{
	public class DockablePanesCollection : IEnumerable<DockablePaneBase>
	{
		private readonly List<DockablePaneBase> panes = new List<DockablePaneBase>();
		private readonly DockableGroupPane owner;

		internal DockablePanesCollection(DockableGroupPane owner)
		{
			this.owner = owner;
		}

		public int Count
		{
			get { return this.panes.Count; }
		}

		public DockablePaneBase this[int index]
		{
			get { return this.panes[index]; }
		}

		public DockablePaneBase this[string key]
		{
			get { return this.panes.Find(p => p.Key == key); }
		}

		public void Add(DockablePaneBase pane)
		{
			this.Insert(this.panes.Count, pane);
		}

		public void AddRange(DockablePaneBase[] panes)
		{
			foreach (DockablePaneBase pane in panes)
				this.Add(pane);
		}

		/// <summary>Moves the pane here from the group it was in.</summary>
		public void Insert(int index, DockablePaneBase pane)
		{
			if (pane.Parent != null)
				pane.Parent.Panes.Remove(pane);
			pane.Parent = this.owner;
			this.panes.Insert(System.Math.Max(0, System.Math.Min(index, this.panes.Count)), pane);
		}

		public void Remove(DockablePaneBase pane)
		{
			if (this.panes.Remove(pane))
				pane.Parent = null;
		}

		public int IndexOf(DockablePaneBase pane)
		{
			return this.panes.IndexOf(pane);
		}

		public bool Contains(DockablePaneBase pane)
		{
			return this.panes.Contains(pane);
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
