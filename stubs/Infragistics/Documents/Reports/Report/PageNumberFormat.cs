// Stand-in for the vendor control library (not its code): how a page number is written.
namespace Infragistics.Documents.Reports.Report
{
	public enum PageNumberFormat
	{
		Arabic,
		RomanLower,
		RomanUpper
	}
}
