// Stand-in for the vendor control library (not its code): which way up a page is.
namespace Infragistics.Documents.Reports.Report
{
	public enum PageOrientation
	{
		Portrait,
		Landscape
	}
}
