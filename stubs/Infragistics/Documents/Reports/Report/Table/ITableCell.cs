// Stand-in for the vendor control library (not its code): a cell of a report table.
namespace Infragistics.Documents.Reports.Report.Table
{
	public interface ITableCell
	{
		Width Width { get; set; }
		Height Height { get; set; }
		Background Background { get; set; }
		Borders Borders { get; set; }
		ContentAlignment Alignment { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }

		ITable AddTable();
		Grid.IGrid AddGrid();
		Text.IText AddText();
		IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image);
		ICanvas AddCanvas();
		ISite AddSite();
	}
}
