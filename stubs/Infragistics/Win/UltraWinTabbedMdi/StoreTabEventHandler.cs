// Stand-in for the vendor control library (not its code): handles StoreTab.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void StoreTabEventHandler(object sender, StoreTabEventArgs e);
}
