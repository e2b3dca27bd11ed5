// Stand-in for the vendor control library (not its code): a direction to move between items.
namespace Infragistics.Win.UltraWinListView
{
	public enum NavigationDirection
	{
		Left,
		Right,
		Above,
		Below,
	}
}
