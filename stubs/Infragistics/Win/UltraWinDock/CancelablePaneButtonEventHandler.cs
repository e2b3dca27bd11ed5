// Stand-in for the vendor control library (not its code): the handler of a click on a pane caption's button before it acts.
namespace Infragistics.Win.UltraWinDock
{
	public delegate void CancelablePaneButtonEventHandler(object sender, CancelablePaneButtonEventArgs e);
}
