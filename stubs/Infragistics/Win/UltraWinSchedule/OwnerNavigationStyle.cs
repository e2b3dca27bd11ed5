// Stand-in for the vendor control library (not its code): how the user moves between owners in a month or week view.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum OwnerNavigationStyle
	{
		PrevNext,
		OnlyOwnerHeader,
		TwoLine,
	}
}
