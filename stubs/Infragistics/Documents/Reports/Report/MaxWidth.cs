// Stand-in for the vendor control library (not its code): the whole width there is.
namespace Infragistics.Documents.Reports.Report
{
	public class MaxWidth : Width
	{
		public static readonly MaxWidth Instance = new MaxWidth();
	}
}
