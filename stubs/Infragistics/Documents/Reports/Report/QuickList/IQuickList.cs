// Stand-in for the vendor control library (not its code): a list of plain text items.
namespace Infragistics.Documents.Reports.Report.QuickList
{
	public interface IQuickList
	{
		Margins Margins { get; set; }
		Infragistics.Documents.Reports.Graphics.Font Font { get; set; }
		void AddItem(string text);
	}
}
