// Stand-in for the vendor control library (not its code): the arguments of a tabbed MDI event about one tab.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabEventArgs : System.EventArgs
	{
		public MdiTabEventArgs(MdiTab tab)
		{
			this.Tab = tab;
		}

		public MdiTab Tab { get; private set; }
	}
}
