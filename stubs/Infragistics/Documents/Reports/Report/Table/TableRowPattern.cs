// Stand-in for the vendor control library (not its code): settings copied onto the rows of tables.
namespace Infragistics.Documents.Reports.Report.Table
{
	public class TableRowPattern
	{
		public TableCellPattern Cell { get; } = new TableCellPattern();
	}
}
