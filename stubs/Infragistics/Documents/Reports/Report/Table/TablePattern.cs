// Stand-in for the vendor control library (not its code): settings copied onto tables.
namespace Infragistics.Documents.Reports.Report.Table
{
	public class TablePattern
	{
		public Background Background { get; set; }
		public Borders Borders { get; set; }
		public TableRowPattern Row { get; } = new TableRowPattern();
	}
}
