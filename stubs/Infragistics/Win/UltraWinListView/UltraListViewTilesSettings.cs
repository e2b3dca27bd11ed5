// Stand-in for the vendor control library (not its code): the settings of the Tiles view.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewTilesSettings : UltraListViewIconicViewSettingsBase
	{
		internal const bool defaultSubItemsVisibleByDefault = true;

		public string NullText { get; set; } = string.Empty;
		public bool SubItemsVisibleByDefault { get; set; } = defaultSubItemsVisibleByDefault;
	}
}
