// Stand-in for the vendor control library (not its code): on which printed pages of a Gantt view the legend appears.
namespace Infragistics.Win.UltraWinGanttView
{
	public enum ShowLegend
	{
		Default,
		AllPages,
		FirstPage,
		LastPage,
		None,
	}
}
