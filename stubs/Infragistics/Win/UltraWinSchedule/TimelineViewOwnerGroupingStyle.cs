// Stand-in for the vendor control library (not its code): how a timeline view shows several owners.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TimelineViewOwnerGroupingStyle
	{
		Classic,
		Separate,
	}
}
