// Stand-in for the vendor control library (not its code): the paper orientation a viewer prints with.
namespace Infragistics.Documents.Reports.Report.Preferences.Printing
{
	public enum PaperOrientation
	{
		Auto,
		Portrait,
		Landscape
	}
}
