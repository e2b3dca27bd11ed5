// Stand-in for the vendor control library (not its code): a band of a report section: a header and content that flows over the pages.
namespace Infragistics.Documents.Reports.Report.Band
{
	public interface IBand
	{
		IBandHeader Header { get; }
		IBandHeader Footer { get; }
		IBandHeader Divider { get; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Text.IText AddText();
		Width Width { get; set; }
		Background Background { get; set; }
		Borders Borders { get; set; }

		Tree.ITree AddTree();
	}
}
