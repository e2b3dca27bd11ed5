// Stand-in for the vendor control library (not its code): the PDF preferences of a report.
namespace Infragistics.Documents.Reports.Report.Preferences.PDF
{
	public class PdfPreferences
	{
		public ViewerPreferences Viewer { get; } = new ViewerPreferences();
		public SignaturePreferences Signature { get; } = new SignaturePreferences();
		public EncryptionPreferences Encryption { get; } = new EncryptionPreferences();
	}
}
