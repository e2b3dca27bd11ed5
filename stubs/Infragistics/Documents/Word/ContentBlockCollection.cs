// Stand-in for the vendor control library (not its code): the paragraphs of a Word document object model.
using System.Collections.ObjectModel;

namespace Infragistics.Documents.Word
{
	public class ContentBlockCollection : Collection<Paragraph>
	{
		public Paragraph AddParagraph()
		{
			Paragraph paragraph = new Paragraph();
			this.Add(paragraph);
			return paragraph;
		}
	}
}
