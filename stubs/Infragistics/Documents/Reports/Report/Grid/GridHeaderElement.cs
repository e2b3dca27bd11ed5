// Stand-in for the vendor control library (not its code): the header, footer or divider of a report grid.
namespace Infragistics.Documents.Reports.Report.Grid
{
	internal class GridHeaderElement : GridRowElement, IGridHeader, IGridFooter, IGridDivider
	{
		public bool Repeat { get; set; }
		public bool Inner { get; set; }
	}
}
