// Stand-in for the vendor control library (not its code): a break to a new page.
namespace Infragistics.Documents.Reports.Report
{
	internal class PageBreakElement : ReportElement
	{
	}
}
