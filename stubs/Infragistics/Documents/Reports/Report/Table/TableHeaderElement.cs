// Stand-in for the vendor control library (not its code): the header of a report table; its content is its cells.
namespace Infragistics.Documents.Reports.Report.Table
{
	internal class TableHeaderElement : ReportElement, ITableHeader, ITableFooter, ITableDivider
	{
		public bool Repeat { get; set; }

		public bool Inner { get; set; }

		public ITableCell AddCell()
		{
			return this.Add(new TableCellElement());
		}
	}
}
