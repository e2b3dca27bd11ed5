// Stand-in for the vendor control library (not its code): the format data of a worksheet cell.
namespace Infragistics.Documents.Excel
{
	public class WorksheetCellFormatData
	{
	}
}
