// Stand-in for the vendor control library (not its code): the arguments of the tab control's PerformedAction event.
namespace Infragistics.Win.UltraWinTabControl
{
	public class PerformedActionEventArgs : System.EventArgs
	{
		public PerformedActionEventArgs(UltraTabControlAction value)
		{
			this.Action = value;
		}

		public UltraTabControlAction Action { get; private set; }
	}
}
