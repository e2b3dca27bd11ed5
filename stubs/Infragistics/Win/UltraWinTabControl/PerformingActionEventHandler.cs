// Stand-in for the vendor control library (not its code): the handler of the tab control's PerformingAction event.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void PerformingActionEventHandler(object sender, PerformingActionEventArgs e);
}
