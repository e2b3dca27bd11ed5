// Stand-in for the vendor control library (not its code): the arguments of the tab control's PerformingAction event.
namespace Infragistics.Win.UltraWinTabControl
{
	public class PerformingActionEventArgs : System.ComponentModel.CancelEventArgs
	{
		public PerformingActionEventArgs(UltraTabControlAction value)
		{
			this.Action = value;
		}

		public UltraTabControlAction Action { get; private set; }
	}
}
