// Stand-in for the vendor control library (not its code): how a timeline view sizes its owner rows.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TimelineViewOwnerSizing
	{
		Fixed,
		ShrinkToFit,
		VariableHeight
	}
}
