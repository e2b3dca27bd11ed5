// Stand-in for the vendor control library (not its code): a text cell of a quick table.
namespace Infragistics.Documents.Reports.Report.QuickTable
{
	public interface ITextCell
	{
		Infragistics.Documents.Reports.Graphics.Font Font { get; set; }
		Infragistics.Documents.Reports.Graphics.Brush Brush { get; set; }
		Background Background { get; set; }
		Borders Borders { get; set; }
		Paddings Paddings { get; set; }
		TextAlignment Alignment { get; set; }
		int ColSpan { get; set; }
	}
}
