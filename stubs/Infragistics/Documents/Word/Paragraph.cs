// Stand-in for the vendor control library (not its code): a paragraph of a Word document object model.
namespace Infragistics.Documents.Word
{
	public class Paragraph
	{
		public ParagraphProperties Properties { get; } = new ParagraphProperties();
		public ContentRunCollection ContentRuns { get; } = new ContentRunCollection();
	}
}
