// Stand-in for the vendor control library (not its code): the settings of one task column of a Gantt view's grid.
namespace Infragistics.Win.UltraWinGanttView
{
	public class TaskColumnSettings
	{
		public DefaultableBoolean Visible { get; set; }
		public int VisiblePosition { get; set; }
	}
}
