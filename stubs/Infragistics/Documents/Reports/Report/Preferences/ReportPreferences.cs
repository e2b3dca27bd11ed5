// Stand-in for the vendor control library (not its code): the preferences of a report.
namespace Infragistics.Documents.Reports.Report.Preferences
{
	public class ReportPreferences
	{
		public Printing.PrintPreferences Printing { get; } = new Printing.PrintPreferences();
		public PDF.PdfPreferences PDF { get; } = new PDF.PdfPreferences();
	}
}
