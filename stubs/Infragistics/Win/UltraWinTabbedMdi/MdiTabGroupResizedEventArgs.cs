// Stand-in for the vendor control library (not its code): the arguments of TabGroupResized.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroupResizedEventArgs : System.EventArgs
	{
		public MdiTabGroupResizedEventArgs(MdiTabGroup[] tabGroups)
		{
			this.TabGroups = tabGroups;
		}

		public MdiTabGroup[] TabGroups { get; private set; }
	}
}
