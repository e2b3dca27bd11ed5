// Stand-in for the vendor control library (not its code): the settings of the Icons view.
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewIconsSettings : UltraListViewIconicViewSettingsBase
	{
	}
}
