// Stand-in for the vendor control library (not its code): a Word document object model, saved through the document writer.
namespace Infragistics.Documents.Word
{
	public class Document
	{
		public UnitOfMeasurement Unit { get; set; }
		public BulletPropertiesCollection BulletProperties { get; } = new BulletPropertiesCollection();
		public ContentBlockCollection ContentBlocks { get; } = new ContentBlockCollection();

		/// <summary>Writes the paragraphs with their runs and list levels to a .docx file.</summary>
		public void Save(string fileName)
		{
			using (WordDocumentWriter writer = WordDocumentWriter.Create(fileName))
			{
				writer.Unit = this.Unit;
				writer.StartDocument();
				foreach (Paragraph paragraph in this.ContentBlocks)
				{
					writer.StartParagraph(paragraph.Properties);
					foreach (string text in paragraph.ContentRuns)
						writer.AddTextRun(text);
					writer.EndParagraph();
				}
				writer.EndDocument();
			}
		}
	}
}
