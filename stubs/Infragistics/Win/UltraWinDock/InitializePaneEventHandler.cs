// Stand-in for the vendor control library (not its code): the handler of the event raised when a dock manager initializes a control pane.
namespace Infragistics.Win.UltraWinDock
{
	public delegate void InitializePaneEventHandler(object sender, InitializePaneEventArgs e);
}
