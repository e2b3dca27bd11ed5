// Stand-in for the vendor control library (not its code): the whole height there is.
namespace Infragistics.Documents.Reports.Report
{
	public class MaxHeight : Height
	{
		public static readonly MaxHeight Instance = new MaxHeight();
	}
}
