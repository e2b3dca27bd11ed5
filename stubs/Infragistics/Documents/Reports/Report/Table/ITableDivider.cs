// Stand-in for the vendor control library (not its code): the divider a report table shows where it breaks across pages.
namespace Infragistics.Documents.Reports.Report.Table
{
	public interface ITableDivider
	{
		bool Inner { get; set; }
		Height Height { get; set; }
		ITableCell AddCell();
	}
}
