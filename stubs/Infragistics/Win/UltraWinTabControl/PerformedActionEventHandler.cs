// Stand-in for the vendor control library (not its code): the handler of the tab control's PerformedAction event.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void PerformedActionEventHandler(object sender, PerformedActionEventArgs e);
}
