// Stand-in for the vendor control library (not its code): the footer of a report table.
namespace Infragistics.Documents.Reports.Report.Table
{
	public interface ITableFooter
	{
		bool Repeat { get; set; }
		Height Height { get; set; }
		ITableCell AddCell();
	}
}
