// Stand-in for the vendor control library (not its code): a text element of a report.
namespace Infragistics.Documents.Reports.Report.Text
{
	public interface IText
	{
		Style Style { get; set; }
		TextAlignment Alignment { get; set; }
		Width Width { get; set; }
		Height Height { get; set; }

		void AddContent(string text);
	}
}
