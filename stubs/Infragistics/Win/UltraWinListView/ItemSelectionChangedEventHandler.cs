// Stand-in for the vendor control library (not its code): the handler of the list view's ItemSelectionChanged event.
namespace Infragistics.Win.UltraWinListView
{
	public delegate void ItemSelectionChangedEventHandler(object sender, ItemSelectionChangedEventArgs e);
}
