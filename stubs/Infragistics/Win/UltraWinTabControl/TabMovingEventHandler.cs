// Stand-in for the vendor control library (not its code): the handler of the tab control's TabMoving event.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void TabMovingEventHandler(object sender, TabMovingEventArgs e);
}
