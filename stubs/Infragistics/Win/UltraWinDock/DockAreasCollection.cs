// Stand-in for the vendor control library (not its code): the dock area panes of a dock manager.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinDock
{
	public class DockAreasCollection : IEnumerable<DockAreaPane>
	{
		private readonly List<DockAreaPane> areas = new List<DockAreaPane>();

		public int Count
		{
			get { return this.areas.Count; }
		}

		public DockAreaPane this[int index]
		{
			get { return this.areas[index]; }
		}

		public void AddRange(DockAreaPane[] areas)
		{
			this.areas.AddRange(areas);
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
