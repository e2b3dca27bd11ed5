// Stand-in for the vendor control library (not its code): how a font is written into a document.
namespace Infragistics.Documents.Reports.Graphics
{
	public class FontPreferences
	{
		/// <summary>Whether the font file goes into the document.</summary>
		public bool Embed { get; set; }
		/// <summary>Whether only the glyphs used go in.</summary>
		public bool Subset { get; set; }
	}
}
