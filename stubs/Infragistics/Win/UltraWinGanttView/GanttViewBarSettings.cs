// Stand-in for the vendor control library (not its code): how the task bars of a Gantt view's chart are drawn.
using Infragistics.Win.UltraWinSchedule.TaskUI;
namespace Infragistics.Win.UltraWinGanttView
{
	public class GanttViewBarSettings
	{
		public int BarHeight { get; set; }
		public int PercentCompleteBarHeight { get; set; }
		public BarTextField BarTextRight { get; set; }
	}
}
