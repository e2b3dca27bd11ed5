// Stand-in for the vendor control library (not its code): the handler of a cancelable dock manager event about a pane.
namespace Infragistics.Win.UltraWinDock
{
	public delegate void CancelablePaneEventHandler(object sender, CancelablePaneEventArgs e);
}
