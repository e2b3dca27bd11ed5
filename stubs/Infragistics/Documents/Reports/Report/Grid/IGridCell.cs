// Stand-in for the vendor control library (not its code): a cell of a report grid.
namespace Infragistics.Documents.Reports.Report.Grid
{
	public interface IGridCell
	{
		IGridRow Parent { get; }
		int ColSpan { get; set; }
		int RowSpan { get; set; }
		Height Height { get; set; }
		Background Background { get; set; }
		Borders Borders { get; set; }
		ContentAlignment Alignment { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }

		Text.IText AddText();
		IGrid AddGrid();
		Table.ITable AddTable();
		IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image);
		ICanvas AddCanvas();
		ISite AddSite();
		/// <summary>Leaves the cell empty.</summary>
		void AddDummy();
	}
}
