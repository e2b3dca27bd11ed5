// Stand-in for the vendor control library (not its code): the file formats a report is published in.
namespace Infragistics.Documents.Reports.Report
{
	public enum FileFormat
	{
		PDF,
		XPS,
		TXT,
		Text
	}
}
