// Stand-in for the vendor control library (not its code): the arguments of SplitterDragging.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiSplitterDraggingEventArgs : System.ComponentModel.CancelEventArgs
	{
		public MdiSplitterDraggingEventArgs(MdiTabGroup tabGroup)
		{
			this.TabGroup = tabGroup;
		}

		public MdiTabGroup TabGroup { get; private set; }
	}
}
