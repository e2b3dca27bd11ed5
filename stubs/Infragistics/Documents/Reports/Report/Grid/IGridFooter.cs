// Stand-in for the vendor control library (not its code): the footer of a report grid.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public interface IGridFooter
	{
		bool Repeat { get; set; }
		Height Height { get; set; }
		IGridCell AddCell();
	}
}
