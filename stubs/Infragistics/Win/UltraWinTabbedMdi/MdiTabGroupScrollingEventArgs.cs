// Stand-in for the vendor control library (not its code): the arguments of TabGroupScrolling.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroupScrollingEventArgs : System.ComponentModel.CancelEventArgs
	{
		public MdiTabGroupScrollingEventArgs(MdiTabGroup tabGroup)
		{
			this.TabGroup = tabGroup;
		}

		public MdiTabGroup TabGroup { get; private set; }
	}
}
