// Stand-in for the vendor control library (not its code): a column of a worksheet table.
namespace Infragistics.Documents.Excel
{
	public class WorksheetTableColumn
	{
	}
}
