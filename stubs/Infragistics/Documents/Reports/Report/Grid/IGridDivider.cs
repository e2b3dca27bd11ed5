// Stand-in for the vendor control library (not its code): the divider a report grid shows where it breaks across pages.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public interface IGridDivider
	{
		bool Inner { get; set; }
		Height Height { get; set; }
		IGridCell AddCell();
	}
}
