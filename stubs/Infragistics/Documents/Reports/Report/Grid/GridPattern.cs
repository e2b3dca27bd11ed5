// Stand-in for the vendor control library (not its code): settings copied onto grids.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public class GridPattern
	{
		public Background Background { get; set; }
		public Borders Borders { get; set; }
		public GridRowPattern Row { get; } = new GridRowPattern();
	}
}
