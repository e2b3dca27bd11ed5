// Stand-in for the vendor control library (not its code): a file attached to a published report.
namespace Infragistics.Documents.Reports.Report
{
	internal class Attachment
	{
		public string FileName;
		public string Name;
		public string MimeType;
		public string Description;
	}
}
