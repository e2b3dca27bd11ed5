// Stand-in for the vendor control library (not its code): how a timeline view shows several owners.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TimelineViewOwnerGroupingStyle
	{
		Separate,
		// 343's VB sample sets 1 where its C# twin 342 names Classic.
		Classic,
	}
}
