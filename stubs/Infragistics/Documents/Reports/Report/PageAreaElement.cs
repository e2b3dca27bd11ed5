// Stand-in for the vendor control library (not its code): a page of its own in the flow of a section.
namespace Infragistics.Documents.Reports.Report
{
	internal class PageAreaElement : ReportElement
	{
		public PageAreaElement(PageArea page)
		{
			this.Page = page;
		}

		public PageArea Page { get; private set; }
	}
}
