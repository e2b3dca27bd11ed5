// Stand-in for the vendor control library (not its code): the arguments of a cancelable tabbed MDI event about one tab.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class CancelableMdiTabEventArgs : System.ComponentModel.CancelEventArgs
	{
		public CancelableMdiTabEventArgs(MdiTab tab)
		{
			this.Tab = tab;
		}

		public MdiTab Tab { get; private set; }
	}
}
