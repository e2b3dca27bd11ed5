// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with CancelableMdiTabEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void CancelableMdiTabEventHandler(object sender, CancelableMdiTabEventArgs e);
}
