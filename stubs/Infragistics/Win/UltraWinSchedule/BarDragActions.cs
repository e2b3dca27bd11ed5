// Stand-in for the vendor control library (not its code): what dragging a task bar in the Gantt chart may change.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum BarDragActions
	{
		None,
		Move,
		Resize,
		PercentComplete,
		All
	}
}
