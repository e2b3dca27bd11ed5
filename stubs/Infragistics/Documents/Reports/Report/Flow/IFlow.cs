// Stand-in for the vendor control library (not its code): content flowing through columns.
namespace Infragistics.Documents.Reports.Report.Flow
{
	/// <summary>
	/// Implemented by FlowElement, whose ApplyPattern copies a pattern's background, borders and
	/// paddings.
	/// </summary>
	public interface IFlow
	{
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Width Width { get; set; }
		Height Height { get; set; }
		TextAlignment Alignment { get; set; }
		IFlowColumn AddColumn();
		void ApplyPattern(FlowPattern pattern);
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
