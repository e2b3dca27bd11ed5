// Stand-in for the vendor control library (not its code): a width taken from the content.
namespace Infragistics.Documents.Reports.Report
{
	public class AutoWidth : Width
	{
		public static readonly AutoWidth Instance = new AutoWidth();
	}
}
