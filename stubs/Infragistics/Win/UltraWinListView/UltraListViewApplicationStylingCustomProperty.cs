// Stand-in for the vendor control library (not its code): the list view's own application style properties.
namespace Infragistics.Win.UltraWinListView
{
	public enum UltraListViewApplicationStylingCustomProperty
	{
		DefaultImage,
	}
}
