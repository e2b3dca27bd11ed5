// Stand-in for the vendor control library (not its code): the format settings of a cell.
namespace Infragistics.Documents.Excel
{
	public interface IWorksheetCellFormat
	{
		CellFill Fill { get; set; }

		IWorkbookFont Font { get; }
	}
}
