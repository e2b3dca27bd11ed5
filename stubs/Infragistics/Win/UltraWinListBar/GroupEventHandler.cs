// Stand-in for the vendor control library (not its code): handles a list bar group event.
namespace Infragistics.Win.UltraWinListBar
{
	public delegate void GroupEventHandler(object sender, GroupEventArgs e);
}
