// Stand-in for the vendor control library (not its code): a report table; its content is its rows.
namespace Infragistics.Documents.Reports.Report.Table
{
	internal class TableElement : ReportElement, ITable
	{
		private readonly TableHeaderElement header = new TableHeaderElement();

		public ITableHeader Header
		{
			get { return this.header; }
		}

		internal TableHeaderElement HeaderElement
		{
			get { return this.header; }
		}

		public bool KeepSolid { get; set; }

		public ITableRow AddRow()
		{
			return this.Add(new TableRowElement());
		}
	}
}
