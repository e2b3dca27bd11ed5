// Stand-in for the vendor control library (not its code): the settings of the chart (timeline) side of a Gantt view.
using Infragistics.Win.UltraWinSchedule;
namespace Infragistics.Win.UltraWinGanttView
{
	public class GanttViewTimelineSettings
	{
		public BarDragActions AllowedDragActions { get; set; } = BarDragActions.All;
		public GanttViewBarSettings BarSettings { get; } = new GanttViewBarSettings();
		public int ColumnWidth { get; set; }

		/// <summary>The intervals shown above the primary one (one, days, until changed).</summary>
		public Infragistics.Win.UltraWinSchedule.DateTimeIntervalsCollection AdditionalIntervals { get; } = new Infragistics.Win.UltraWinSchedule.DateTimeIntervalsCollection { new Infragistics.Win.UltraWinSchedule.DateInterval(1, Infragistics.Win.UltraWinSchedule.DateIntervalUnits.Days) };
	}
}
