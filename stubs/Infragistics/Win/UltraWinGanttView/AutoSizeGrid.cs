// Stand-in for the vendor control library (not its code): how the grid section of a printed Gantt view is sized.
namespace Infragistics.Win.UltraWinGanttView
{
	public enum AutoSizeGrid
	{
		Default,
		None,
		AllColumns,
	}
}
