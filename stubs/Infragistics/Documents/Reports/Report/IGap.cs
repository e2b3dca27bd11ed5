// Stand-in for the vendor control library (not its code): an empty space in a report.
namespace Infragistics.Documents.Reports.Report
{
	public interface IGap
	{
		Height Height { get; set; }
	}
}
