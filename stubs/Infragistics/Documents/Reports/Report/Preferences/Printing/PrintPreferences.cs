// Stand-in for the vendor control library (not its code): the printing preferences written into a document for its viewer.
namespace Infragistics.Documents.Reports.Report.Preferences.Printing
{
	public class PrintPreferences
	{
		public PaperSize PaperSize { get; set; }
		public PaperOrientation PaperOrientation { get; set; }
		public bool FitToMargins { get; set; }
	}
}
