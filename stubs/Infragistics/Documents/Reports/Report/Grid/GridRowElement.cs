// Stand-in for the vendor control library (not its code): a row of a report grid; its content is its cells.
namespace Infragistics.Documents.Reports.Report.Grid
{
	internal class GridRowElement : ReportElement, IGridRow
	{
		public IGridCell AddCell()
		{
			return this.Add(new GridCellElement());
		}
	}
}
