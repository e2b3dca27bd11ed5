// Stand-in for the vendor control library (not its code): the tab groups of a tabbed MDI manager.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroupsCollection : ReadOnlyCollection<MdiTabGroup>
	{
		public MdiTabGroupsCollection() : base(new System.Collections.Generic.List<MdiTabGroup>())
		{
		}

		/// <summary>Inserts the group; a group's Index is kept at its place here.</summary>
		internal void Insert(int index, MdiTabGroup group)
		{
			this.Items.Insert(index, group);
			this.Reindex();
		}

		internal bool Remove(MdiTabGroup group)
		{
			if (!this.Items.Remove(group))
				return false;
			this.Reindex();
			return true;
		}

		private void Reindex()
		{
			for (int i = 0; i < this.Items.Count; i++)
				this.Items[i].Index = i;
		}
	}
}
