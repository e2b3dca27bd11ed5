// Stand-in for the vendor control library (not its code): the file formats of a workbook.
namespace Infragistics.Documents.Excel
{
	public enum WorkbookFormat
	{
		Excel97To2003,
		Excel2007
	}
}
