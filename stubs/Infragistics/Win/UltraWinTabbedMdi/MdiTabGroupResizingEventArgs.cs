// Stand-in for the vendor control library (not its code): the arguments of TabGroupResizing: the groups and their new extents.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroupResizingEventArgs : System.ComponentModel.CancelEventArgs
	{
		public MdiTabGroupResizingEventArgs(MdiTabGroup[] tabGroups, int[] extents)
		{
			this.TabGroups = tabGroups;
			this.extents = extents;
		}

		private readonly int[] extents;
		public MdiTabGroup[] TabGroups { get; private set; }

		/// <summary>The extent the group is to get.</summary>
		public int GetNewExtent(MdiTabGroup tabGroup)
		{
			return this.extents[System.Array.IndexOf(this.TabGroups, tabGroup)];
		}
	}
}
