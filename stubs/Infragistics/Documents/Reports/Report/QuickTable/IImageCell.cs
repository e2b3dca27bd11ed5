// Stand-in for the vendor control library (not its code): an image cell of a quick table.
namespace Infragistics.Documents.Reports.Report.QuickTable
{
	public interface IImageCell
	{
		Background Background { get; set; }
		Borders Borders { get; set; }
		Paddings Paddings { get; set; }
		int ColSpan { get; set; }
	}
}
