// Stand-in for the vendor control library (not its code): the handler of a click on a button of a pane's caption.
namespace Infragistics.Win.UltraWinDock
{
	public delegate void PaneButtonEventHandler(object sender, PaneButtonEventArgs e);
}
