// Stand-in for the vendor control library (not its code): how the timeline columns of a printed Gantt view are sized.
namespace Infragistics.Win.UltraWinGanttView
{
	public enum AutoSizeTimelineColumns
	{
		Default,
		None,
		FitToPage,
	}
}
