// Stand-in for the vendor control library (not its code): a column of a report grid.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public interface IGridColumn
	{
		Width Width { get; set; }
	}
}
