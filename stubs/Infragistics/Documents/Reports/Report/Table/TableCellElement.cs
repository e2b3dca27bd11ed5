// Stand-in for the vendor control library (not its code): a cell of a report table.
namespace Infragistics.Documents.Reports.Report.Table
{
	internal class TableCellElement : ReportElement, ITableCell
	{
		public ContentAlignment Alignment { get; set; }
	}
}
