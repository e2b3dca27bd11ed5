// Stand-in for the vendor control library (not its code): handles a list bar item event.
namespace Infragistics.Win.UltraWinListBar
{
	public delegate void ItemEventHandler(object sender, ItemEventArgs e);
}
