// Stand-in for the vendor control library (not its code): what the conditional formats of a cell apply to it.
namespace Infragistics.Documents.Excel.ConditionalFormatting
{
	public class CellConditionalFormat
	{
		public IWorksheetCellFormat CellFormat { get; set; }

		public CellIconInfo IconInfo { get; set; }
	}
}
