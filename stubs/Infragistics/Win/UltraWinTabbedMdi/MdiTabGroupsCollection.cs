// Stand-in for the vendor control library (not its code): the tab groups of a tabbed MDI manager.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroupsCollection : ReadOnlyCollection<MdiTabGroup>
	{
		public MdiTabGroupsCollection() : base(new System.Collections.Generic.List<MdiTabGroup>())
		{
		}

		internal void Insert(int index, MdiTabGroup group)
		{
			this.Items.Insert(index, group);
		}

		internal bool Remove(MdiTabGroup group)
		{
			return this.Items.Remove(group);
		}
	}
}
