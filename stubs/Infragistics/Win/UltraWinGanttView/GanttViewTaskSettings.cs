// Stand-in for the vendor control library (not its code): what the user may edit of the tasks of a Gantt view.
namespace Infragistics.Win.UltraWinGanttView
{
	public class GanttViewTaskSettings
	{
		public DefaultableBoolean AllowEditDeadline { get; set; }
		public DefaultableBoolean AllowEditDuration { get; set; }
		public DefaultableBoolean AllowEditPercentComplete { get; set; }
		public DefaultableBoolean AllowEditStartDateTime { get; set; }
		public DefaultableBoolean Enabled { get; set; }
	}
}
