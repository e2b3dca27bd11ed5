// Stand-in for the vendor control library (not its code): handles a change of the quick access toolbar.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void QuickAccessToolbarModifiedEventHandler(object sender, QuickAccessToolbarModifiedEventArgs e);
}
