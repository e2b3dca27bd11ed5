// Stand-in for the vendor control library (not its code): the handler of a dock manager event about a control pane.
namespace Infragistics.Win.UltraWinDock
{
	public delegate void ControlPaneEventHandler(object sender, ControlPaneEventArgs e);
}
