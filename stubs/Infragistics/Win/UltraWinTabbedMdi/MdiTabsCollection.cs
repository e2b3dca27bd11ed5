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
