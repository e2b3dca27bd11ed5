// Stand-in for the vendor control library (not its code): the arguments of the tab control's ActiveTabChanging event.
namespace Infragistics.Win.UltraWinTabControl
{
	public class ActiveTabChangingEventArgs : System.ComponentModel.CancelEventArgs
	{
		public ActiveTabChangingEventArgs(UltraTab value)
		{
			this.Tab = value;
		}

		public UltraTab Tab { get; private set; }
	}
}
