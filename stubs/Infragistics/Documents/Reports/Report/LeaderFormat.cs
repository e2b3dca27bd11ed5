// Stand-in for the vendor control library (not its code): what fills the space before a page number in a table of contents.
namespace Infragistics.Documents.Reports.Report
{
	public enum LeaderFormat
	{
		None,
		Dots,
		Dashes,
		Line
	}
}
