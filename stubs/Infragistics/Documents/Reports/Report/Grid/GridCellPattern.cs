// Stand-in for the vendor control library (not its code): settings copied onto the cells of grids.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public class GridCellPattern
	{
		public Borders Borders { get; set; }
		public Paddings Paddings { get; set; } = new Paddings(0);
		public Background Background { get; set; }
	}
}
