// Stand-in for the vendor control library (not its code): the content of a tree node.
namespace Infragistics.Documents.Reports.Report.Tree
{
	public interface INodeCaption
	{
		Paddings Paddings { get; set; }
		Width Width { get; set; }
		Background Background { get; set; }
		Borders Borders { get; set; }
		Text.IText AddText();

		Table.ITable AddTable();
	}
}
