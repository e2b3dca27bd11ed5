// Stand-in for the vendor control library (not its code): the paper a viewer prints a report on.
namespace Infragistics.Documents.Reports.Report.Preferences.Printing
{
	public enum PaperSize
	{
		Auto,
		Letter,
		Legal,
		A4
	}
}
