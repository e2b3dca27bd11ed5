// Stand-in for the vendor control library (not its code): the groups of the list view.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewGroupsCollection : IEnumerable<UltraListViewGroup>
	{
		private readonly List<UltraListViewGroup> groups = new List<UltraListViewGroup>();
		private readonly UltraListView control;

		internal UltraListViewGroupsCollection(UltraListView control)
		{
			this.control = control;
		}

		public int Count
		{
			get { return this.groups.Count; }
		}

		public UltraListViewGroup this[int index]
		{
			get { return this.groups[index]; }
		}

		/// <summary>Orders the groups with the comparer (it compares two groups).</summary>
		public void Sort(IComparer comparer)
		{
			this.groups.Sort((x, y) => comparer.Compare(x, y));
		}

		public UltraListViewGroup Add(string key)
		{
			UltraListViewGroup group = new UltraListViewGroup(this.control, key);
			this.groups.Add(group);
			return group;
		}

		public UltraListViewGroup Add(string key, string text)
		{
			UltraListViewGroup group = this.Add(key);
			group.Text = text;
			return group;
		}

		/// <summary>The group with the key, null if none.</summary>
		public UltraListViewGroup this[string key]
		{
			get { return this.groups.Find(g => g.Key == key); }
		}

		public bool Exists(string key)
		{
			return this.groups.Exists(g => g.Key == key);
		}

		public void Clear()
		{
			this.groups.Clear();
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
