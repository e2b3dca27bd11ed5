// Stand-in for the vendor control library (not its code): the header, footer or divider of a report grid.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public interface IGridHeader
	{
		bool Repeat { get; set; }
		bool Inner { get; set; }
		Height Height { get; set; }
		IGridCell AddCell();
	}
}
