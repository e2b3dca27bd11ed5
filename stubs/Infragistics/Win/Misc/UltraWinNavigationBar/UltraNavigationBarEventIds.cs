// Stand-in for the vendor control library (not its code): the events of a navigation bar.
namespace Infragistics.Win.Misc.UltraWinNavigationBar
{
	public enum UltraNavigationBarEventIds
	{
		SelectedLocationChanged,
		InitializeLocations,
		ActionButtonClicked
	}
}
