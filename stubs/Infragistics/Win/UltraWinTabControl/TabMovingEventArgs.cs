// Stand-in for the vendor control library (not its code): the arguments of the tab control's TabMoving event.
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabMovingEventArgs : System.ComponentModel.CancelEventArgs
	{
		public TabMovingEventArgs(UltraTab value)
		{
			this.Tab = value;
		}

		public UltraTab Tab { get; private set; }
	}
}
