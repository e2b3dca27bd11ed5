// Stand-in for the vendor control library (not its code): a cell of a report grid.
namespace Infragistics.Documents.Reports.Report.Grid
{
	internal class GridCellElement : ReportElement, IGridCell
	{
		public int ColSpan { get; set; } = 1;
		public int RowSpan { get; set; } = 1;
		private ContentAlignment alignment;

		public ContentAlignment Alignment
		{
			get { return this.alignment ?? (this.alignment = new ContentAlignment()); }
			set { this.alignment = value; }
		}

		IGridRow IGridCell.Parent
		{
			get { return (IGridRow)this.Parent; }
		}
	}
}
