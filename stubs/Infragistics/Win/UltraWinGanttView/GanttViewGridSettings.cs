// Stand-in for the vendor control library (not its code): the settings of a Gantt view's grid section.
namespace Infragistics.Win.UltraWinGanttView
{
	public class GanttViewGridSettings
	{
		public TaskColumnSettingsCollection ColumnSettings { get; } = new TaskColumnSettingsCollection();
	}
}
