// Stand-in for the vendor control library (not its code): the settings of the Thumbnails view.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewThumbnailsSettings : UltraListViewIconicViewSettingsBase
	{
	}
}
