// Stand-in for the vendor control library (not its code): the visible groups of a list view, in order.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class VisibleGroupsCollection : IEnumerable<UltraListViewGroup>
	{
		private readonly List<UltraListViewGroup> groups;

		internal VisibleGroupsCollection(List<UltraListViewGroup> groups)
		{
			this.groups = groups;
		}

		public int Count
		{
			get { return this.groups.Count; }
		}

		public UltraListViewGroup this[int index]
		{
			get { return this.groups[index]; }
		}

		public int IndexOf(UltraListViewGroup group)
		{
			return this.groups.IndexOf(group);
		}

		public IEnumerator<UltraListViewGroup> GetEnumerator()
		{
			return this.groups.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
