// Stand-in for the vendor control library (not its code): a part of a report with its own headers and footers.
namespace Infragistics.Documents.Reports.Report.Segment
{
	public interface ISegment
	{
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Width Width { get; set; }
		Height Height { get; set; }
		bool Stretch { get; set; }
		ISegmentHeader AddHeader();
		ISegmentFooter AddFooter();
		Text.IText AddText();
		Table.ITable AddTable();
		Grid.IGrid AddGrid();
		IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image);
		List.IList AddList();
		IContainer AddContainer(string name);
		IGroup AddGroup();
		Segment.ISegment AddSegment();
	}
}
