// Stand-in for the vendor control library (not its code): the signing of a PDF document.
namespace Infragistics.Documents.Reports.Report.Preferences.PDF
{
	public class SignaturePreferences
	{
		public System.Security.Cryptography.X509Certificates.X509Certificate2 Certificate { get; set; }
		public string Reason { get; set; }
		public string Location { get; set; }
		public string ContactInfo { get; set; }
	}
}
