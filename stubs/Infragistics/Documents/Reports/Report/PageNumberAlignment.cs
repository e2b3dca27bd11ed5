// Stand-in for the vendor control library (not its code): where page numbers go on a page.
namespace Infragistics.Documents.Reports.Report
{
	public enum PageNumberAlignment
	{
		Left,
		Center,
		Right
	}
}
