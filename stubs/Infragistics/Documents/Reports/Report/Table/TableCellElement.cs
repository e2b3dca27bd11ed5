// Stand-in for the vendor control library (not its code): a cell of a report table.
namespace Infragistics.Documents.Reports.Report.Table
{
	internal class TableCellElement : ReportElement, ITableCell
	{
		private ContentAlignment alignment;

		public ContentAlignment Alignment
		{
			get { return this.alignment ?? (this.alignment = new ContentAlignment()); }
			set { this.alignment = value; }
		}
	}
}
