// Stand-in for the vendor control library (not its code): the passwords a PDF document is encrypted with.
namespace Infragistics.Documents.Reports.Report.Preferences.PDF
{
	public class EncryptionPreferences
	{
		public string UserPassword { get; set; }
		public string OwnerPassword { get; set; }
	}
}
