// Stand-in for the vendor control library (not its code): the conditional format icon a cell shows.
namespace Infragistics.Documents.Excel.ConditionalFormatting
{
	public class CellIconInfo
	{
		public FormatConditionIconSet IconSet { get; set; }

		public int? IconIndex { get; set; }
	}
}
