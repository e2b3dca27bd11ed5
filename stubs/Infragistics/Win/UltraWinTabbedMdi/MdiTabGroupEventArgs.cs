// Stand-in for the vendor control library (not its code): the arguments of a tabbed MDI event about one tab group.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabGroupEventArgs : System.EventArgs
	{
		public MdiTabGroupEventArgs(MdiTabGroup tabGroup)
		{
			this.TabGroup = tabGroup;
		}

		public MdiTabGroup TabGroup { get; private set; }
	}
}
