// Stand-in for the vendor control library (not its code): a page header or footer of a print document: texts at the left, centre and right (they may hold the document's print tokens).
namespace Infragistics.Win.Printing
{
	public class PageSection
	{
		public string TextLeft { get; set; }
		public string TextCenter { get; set; }
		public string TextRight { get; set; }
	}
}
