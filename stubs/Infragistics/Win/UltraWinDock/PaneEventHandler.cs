// Stand-in for the vendor control library (not its code): the handler of a dock manager event about a pane.
namespace Infragistics.Win.UltraWinDock
{
	public delegate void PaneEventHandler(object sender, PaneEventArgs e);
}
