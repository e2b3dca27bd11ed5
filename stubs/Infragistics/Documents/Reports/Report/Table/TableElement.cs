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

		private readonly TableHeaderElement footer = new TableHeaderElement();
		private readonly TableHeaderElement divider = new TableHeaderElement();

		public ITableFooter Footer
		{
			get { return this.footer; }
		}

		internal TableHeaderElement FooterElement
		{
			get { return this.footer; }
		}

		public ITableDivider Divider
		{
			get { return this.divider; }
		}

		public void ApplyPattern(TablePattern pattern)
		{
			this.Background = pattern.Background;
			this.Borders = pattern.Borders;
			this.CellBorders = pattern.Row.Cell.Borders;
		}

		/// <summary>The borders a pattern gives the cells added after it.</summary>
		internal Borders CellBorders { get; private set; }

		public bool KeepSolid { get; set; }

		public ITableRow AddRow()
		{
			return this.Add(new TableRowElement());
		}
	}
}
