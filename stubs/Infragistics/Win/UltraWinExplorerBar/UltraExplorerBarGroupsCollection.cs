// Stand-in for the vendor control library (not its code): the groups of an explorer bar, by index or key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinExplorerBar
{
	public class UltraExplorerBarGroupsCollection : IEnumerable<UltraExplorerBarGroup>
	{
		private readonly List<UltraExplorerBarGroup> groups = new List<UltraExplorerBarGroup>();
		private readonly UltraExplorerBar owner;

		internal UltraExplorerBarGroupsCollection(UltraExplorerBar owner)
		{
			this.owner = owner;
		}

		public int Count
		{
			get { return this.groups.Count; }
		}

		public UltraExplorerBarGroup this[int index]
		{
			get { return this.groups[index]; }
		}

		public UltraExplorerBarGroup this[string key]
		{
			get
			{
				UltraExplorerBarGroup group = this.groups.Find(g => g.Key == key);
				if (group == null)
					throw new KeyNotFoundException("No group with the key '" + key + "'.");
				return group;
			}
		}

		public bool Exists(string key)
		{
			return this.groups.Exists(g => g.Key == key);
		}

		public int IndexOf(UltraExplorerBarGroup group)
		{
			return this.groups.IndexOf(group);
		}

		public void Add(UltraExplorerBarGroup group)
		{
			group.Bar = this.owner;
			this.groups.Add(group);
			this.owner.OnGroupsChanged();
		}

		public void AddRange(UltraExplorerBarGroup[] groups)
		{
			foreach (UltraExplorerBarGroup group in groups)
				group.Bar = this.owner;
			this.groups.AddRange(groups);
			this.owner.OnGroupsChanged();
		}

		/// <summary>Adds a new group of the key and text and returns it.</summary>
		public UltraExplorerBarGroup Add(string key, string text)
		{
			UltraExplorerBarGroup group = new UltraExplorerBarGroup { Key = key, Text = text };
			this.Add(group);
			return group;
		}

		/// <summary>Adds a new group (GroupAdding can cancel it; GroupAdded follows); null when cancelled.</summary>
		public UltraExplorerBarGroup Add()
		{
			UltraExplorerBarGroup group = new UltraExplorerBarGroup { Text = "New Group" };
			if (!this.owner.OnGroupAdding(group))
				return null;
			this.Add(group);
			this.owner.OnGroupAdded(group);
			return group;
		}

		/// <summary>Removes the group at the index (GroupRemoving can cancel it; GroupRemoved follows).</summary>
		public void RemoveAt(int index)
		{
			UltraExplorerBarGroup group = this.groups[index];
			if (!this.owner.OnGroupRemoving(group))
				return;
			this.groups.RemoveAt(index);
			group.Bar = null;
			this.owner.OnGroupsChanged();
			this.owner.OnGroupRemoved(group);
		}

		/// <summary>Moves the group to the place (a dragged group dropped there).</summary>
		internal void Move(UltraExplorerBarGroup group, int index)
		{
			this.groups.Remove(group);
			this.groups.Insert(System.Math.Min(index, this.groups.Count), group);
			this.owner.OnGroupsChanged();
		}

		public void Clear()
		{
			this.groups.Clear();
			this.owner.OnGroupsChanged();
		}

		public IEnumerator<UltraExplorerBarGroup> GetEnumerator()
		{
			return this.groups.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
