// Stand-in for the vendor control library (not its code): the look of one level of a table of contents or an index.
namespace Infragistics.Documents.Reports.Report
{
	public class ListingLevel : TOC.ILevel, Index.IIndexLevel
	{
		public Indents Indents { get; set; } = new Indents();
		public Text.Style Style { get; set; }
		public LeaderFormat Leader { get; set; }
	}
}
