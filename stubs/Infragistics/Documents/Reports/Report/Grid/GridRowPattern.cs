// Stand-in for the vendor control library (not its code): settings copied onto the rows of grids.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public class GridRowPattern
	{
		public GridCellPattern Cell { get; } = new GridCellPattern();
	}
}
