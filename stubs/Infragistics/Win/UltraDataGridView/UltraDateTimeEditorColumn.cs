// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a date time editor.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells are edited as the calendar combo column's are: a date is typed part by part or picked from its drop-down calendar.</summary>
	public class UltraDateTimeEditorColumn : UltraColumnBase
	{
		public UltraDateTimeEditorColumn()
			: base(new UltraCalendarComboColumn.CalendarCell())
		{
		}
	}
}
