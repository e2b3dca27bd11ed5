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

		internal void Add(MdiTab tab)
		{
			this.Items.Add(tab);
		}

		internal bool Remove(MdiTab tab)
		{
			return this.Items.Remove(tab);
		}
	}
}
