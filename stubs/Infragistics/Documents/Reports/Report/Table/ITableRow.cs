// Stand-in for the vendor control library (not its code): a row of a report table.
namespace Infragistics.Documents.Reports.Report.Table
{
	public interface ITableRow
	{
		Height Height { get; set; }

		ITableCell AddCell();
	}
}
