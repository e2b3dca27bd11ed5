// Stand-in for the vendor control library (not its code): the handler of the event raised before a pane moves to another group.
namespace Infragistics.Win.UltraWinDock
{
	public delegate void BeforeDockChangeEventHandler(object sender, BeforeDockChangeEventArgs e);
}
