// Stand-in for the vendor control library (not its code): how high a report element is.
namespace Infragistics.Documents.Reports.Report
{
	public abstract class Height
	{
	}
}
