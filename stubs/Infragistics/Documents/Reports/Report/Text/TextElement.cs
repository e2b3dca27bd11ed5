// Stand-in for the vendor control library (not its code): a text element of a report.
using System.Text;

namespace Infragistics.Documents.Reports.Report.Text
{
	internal class TextElement : ReportElement, IText
	{
		private readonly StringBuilder content = new StringBuilder();

		public Style Style { get; set; }
		public TextAlignment Alignment { get; set; }
		internal float X { get; set; }
		internal float Y { get; set; }
		internal int Rotation { get; set; }

		internal string Content
		{
			get { return this.content.ToString(); }
		}

		public void AddContent(string text)
		{
			this.content.Append(text);
		}
	}
}
