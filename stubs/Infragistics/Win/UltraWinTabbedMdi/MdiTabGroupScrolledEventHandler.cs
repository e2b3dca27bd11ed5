// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabGroupScrolledEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabGroupScrolledEventHandler(object sender, MdiTabGroupScrolledEventArgs e);
}
