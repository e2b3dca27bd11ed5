// Stand-in for the vendor control library (not its code): the tabs of a tabbed MDI manager whose forms are hidden.
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class HiddenMdiTabsCollection : ReadOnlyCollection<MdiTab>
	{
		public HiddenMdiTabsCollection() : base(new List<MdiTab>())
		{
		}

		/// <summary>Adds the tab at the end; a tab's Index is kept at its place here.</summary>
		internal void Add(MdiTab tab)
		{
			tab.Index = this.Items.Count;
			this.Items.Add(tab);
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
