// Stand-in for the vendor control library (not its code): the arguments of TabMoving: the tab and the group it moves to.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabMovingEventArgs : CancelableMdiTabEventArgs
	{
		public MdiTabMovingEventArgs(MdiTab tab, MdiTabGroup tabGroup) : base(tab)
		{
			this.TabGroup = tabGroup;
		}

		public MdiTabGroup TabGroup { get; private set; }
	}
}
