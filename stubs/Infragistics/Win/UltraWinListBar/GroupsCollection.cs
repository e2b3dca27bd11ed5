// Stand-in for the vendor control library (not its code): the groups of a list bar, looked up by index or key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListBar
{
	public class GroupsCollection : IEnumerable<Group>
	{
		private readonly List<Group> groups = new List<Group>();
		private readonly UltraListBar listBar;

		internal GroupsCollection(UltraListBar listBar)
		{
			this.listBar = listBar;
		}

		public int Count
		{
			get { return this.groups.Count; }
		}

		public Group this[int index]
		{
			get { return this.groups[index]; }
		}

		/// <summary>The group with the key (an unknown key throws).</summary>
		public Group this[string key]
		{
			get
			{
				Group group = this.groups.Find(g => g.Key == key);
				if (group == null)
					throw new KeyNotFoundException("No group with the key '" + key + "'.");
				return group;
			}
		}

		public bool Exists(string key)
		{
			return this.groups.Exists(g => g.Key == key);
		}

		public Group Add(string key, string text)
		{
			Group group = new Group(key, text) { Control = this.listBar };
			this.groups.Add(group);
			this.listBar.Invalidate();
			return group;
		}

		public void Remove(Group group)
		{
			if (this.groups.Remove(group))
				group.Control = null;
			this.listBar.Invalidate();
		}

		public int IndexOf(Group group)
		{
			return this.groups.IndexOf(group);
		}

		public IEnumerator<Group> GetEnumerator()
		{
			return this.groups.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
