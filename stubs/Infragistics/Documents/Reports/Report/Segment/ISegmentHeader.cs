// Stand-in for the vendor control library (not its code): a header of a segment.
namespace Infragistics.Documents.Reports.Report.Segment
{
	public interface ISegmentHeader
	{
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Width Width { get; set; }
		Height Height { get; set; }
		bool Repeat { get; set; }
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
