// Stand-in for the vendor control library (not its code): a row of a report table; its content is its cells.
namespace Infragistics.Documents.Reports.Report.Table
{
	internal class TableRowElement : ReportElement, ITableRow
	{
		public ITableCell AddCell()
		{
			return this.Add(new TableCellElement());
		}
	}
}
