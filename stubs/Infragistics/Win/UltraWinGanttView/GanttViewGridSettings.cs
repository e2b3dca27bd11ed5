// Stand-in for the vendor control library (not its code): the settings of a Gantt view's grid section.
namespace Infragistics.Win.UltraWinGanttView
{
	public class GanttViewGridSettings
	{
		public TaskColumnSettingsCollection ColumnSettings { get; } = new TaskColumnSettingsCollection();
		public System.Drawing.Color SelectionOverlayColor { get; set; }
		public System.Drawing.Color SelectionOverlayBorderColor { get; set; }
		public int SelectionOverlayBorderThickness { get; set; }
		public Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle RowSelectorHeaderStyle { get; set; }
		public bool AllowColumnMoving { get; set; } = true;
	}
}
