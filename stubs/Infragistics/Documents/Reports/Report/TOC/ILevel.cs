// Stand-in for the vendor control library (not its code): the look of one level of a table of contents.
namespace Infragistics.Documents.Reports.Report.TOC
{
	public interface ILevel
	{
		Indents Indents { get; set; }
		Text.Style Style { get; set; }
		LeaderFormat Leader { get; set; }
	}
}
