// Stand-in for the vendor control library (not its code): a row of a report grid.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public interface IGridRow
	{
		Height Height { get; set; }

		IGridCell AddCell();
	}
}
