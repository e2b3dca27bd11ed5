// Stand-in for the vendor control library (not its code): how a group lays out its content.
namespace Infragistics.Documents.Reports.Report
{
	public enum Layout
	{
		Vertical,
		Horizontal
	}
}
