// Stand-in for the vendor control library (not its code): the dock area panes of a dock manager.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinDock
{
	public class DockAreasCollection : IEnumerable<DockAreaPane>
	{
		private readonly List<DockAreaPane> areas = new List<DockAreaPane>();
		private readonly UltraDockManager owner;

		public DockAreasCollection()
		{
		}

		internal DockAreasCollection(UltraDockManager owner)
		{
			this.owner = owner;
		}

		public int Count
		{
			get { return this.areas.Count; }
		}

		public DockAreaPane this[int index]
		{
			get { return this.areas[index]; }
		}

		public DockAreaPane this[string key]
		{
			get { return this.areas.Find(a => a.Key == key); }
		}

		/// <summary>Adds the area; added in code after the manager's initialization, it is put on the host at once.</summary>
		public void Add(DockAreaPane area)
		{
			area.Owner = this.owner;
			this.areas.Add(area);
			if (this.owner != null)
				this.owner.OnDockAreaAdded(area);
		}

		public void AddRange(DockAreaPane[] areas)
		{
			foreach (DockAreaPane area in areas)
				this.Add(area);
		}

		public IEnumerator<DockAreaPane> GetEnumerator()
		{
			return this.areas.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
