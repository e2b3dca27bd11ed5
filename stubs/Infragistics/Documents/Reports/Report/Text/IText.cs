// Stand-in for the vendor control library (not its code): a text element of a report.
namespace Infragistics.Documents.Reports.Report.Text
{
	public interface IText
	{
		Style Style { get; set; }
		TextAlignment Alignment { get; set; }
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Width Width { get; set; }
		Height Height { get; set; }
		float Interval { get; set; }
		Indents Indents { get; set; }
		FirstLetter FirstLetter { get; set; }
		TextHeading Heading { get; set; }
		void AddContent(string text);
		void AddContent(string text, Style style);
		void AddContent(string text, Hyperlink hyperlink);
		void AddContent(string text, Style style, Hyperlink hyperlink);
		void AddContent(char ch, Style style);
		void AddContent(char ch, Style style, Hyperlink hyperlink);
		void AddContent(Infragistics.Documents.Reports.Graphics.Image image, Infragistics.Documents.Reports.Graphics.Size size);
		void AddContent(Infragistics.Documents.Reports.Graphics.Image image, Infragistics.Documents.Reports.Graphics.Size size, ImageAlignment alignment, Hyperlink hyperlink);
		void AddContent(Infragistics.Documents.Reports.Graphics.Image image, Infragistics.Documents.Reports.Graphics.Size size, Indents indents, ImageAlignment alignment);
		void AddRichContent(string content);
		void AddLineBreak();
		void AddPageNumber();
		void AddPageNumber(PageNumberFormat format);
		void AddTarget(string name);
		void AddTarget(string name, string text);
		void ApplyPattern(TextPattern pattern);
	}
}
