// Stand-in for the vendor control library (not its code): handles a gallery tool's filter change.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void GalleryToolFilterChangeEventHandler(object sender, GalleryToolFilterChangeEventArgs e);
}
