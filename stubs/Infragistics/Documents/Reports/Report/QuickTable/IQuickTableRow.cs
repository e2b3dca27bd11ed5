// Stand-in for the vendor control library (not its code): a row of a quick table.
namespace Infragistics.Documents.Reports.Report.QuickTable
{
	public interface IQuickTableRow
	{
		ITextCell AddCell(string text);
		IImageCell AddCell(Infragistics.Documents.Reports.Graphics.Image image);
	}
}
