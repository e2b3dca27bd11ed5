// Stand-in for the vendor control library (not its code): handler of the toolbars manager's gallery item events.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void GalleryToolItemEventHandler(object sender, GalleryToolItemEventArgs e);
}
