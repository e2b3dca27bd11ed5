// Stand-in for the vendor control library (not its code): a table of contents (the texts with a heading) or an index (the texts of the targets), written as lines when the report is published.
namespace Infragistics.Documents.Reports.Report
{
	internal class ListingElement : ReportElement
	{
		public ListingElement(bool index)
		{
			this.Listing = new Listing(index);
		}

		public Listing Listing { get; private set; }
	}
}
