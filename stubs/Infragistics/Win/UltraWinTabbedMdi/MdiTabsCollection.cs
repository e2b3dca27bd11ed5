// Stand-in for the vendor control library (not its code): the tabs of a tab group.
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabsCollection : ReadOnlyCollection<MdiTab>
	{
		public MdiTabsCollection() : base(new List<MdiTab>())
		{
		}

		/// <summary>Adds the tab at the end; a tab's Index is kept at its place here.</summary>
		internal void Add(MdiTab tab)
		{
			this.Insert(this.Items.Count, tab);
		}

		internal void Insert(int index, MdiTab tab)
		{
			this.Items.Insert(index, tab);
			for (int i = 0; i < this.Items.Count; i++)
				this.Items[i].Index = i;
		}

		internal bool Remove(MdiTab tab)
		{
			if (!this.Items.Remove(tab))
				return false;
			for (int i = 0; i < this.Items.Count; i++)
				this.Items[i].Index = i;
			return true;
		}
	}
}
