// Stand-in for the vendor control library (not its code): how a timeline view sizes its time slot columns.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TimelineViewColumnSizing
	{
		Fixed,
		ExpandToFit,
		ScaleToFillEqualSizing
	}
}
