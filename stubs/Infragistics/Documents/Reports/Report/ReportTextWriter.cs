// Stand-in for the vendor control library (not its code): writes the texts of a report as plain text lines.
using System.IO;
namespace Infragistics.Documents.Reports.Report
{
	internal static class ReportTextWriter
	{
		public static void Write(Report report, Stream stream)
		{
			StreamWriter writer = new StreamWriter(stream);
			foreach (Section.SectionElement section in report.Sections)
				Write(section, writer);
			writer.Flush();
		}

		private static void Write(ReportElement element, StreamWriter writer)
		{
			Text.TextElement text = element as Text.TextElement;
			if (text != null)
				writer.WriteLine(text.Content);
			foreach (ReportElement item in element.Items)
				Write(item, writer);
		}
	}
}
