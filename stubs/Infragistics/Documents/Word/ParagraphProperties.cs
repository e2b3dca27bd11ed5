// Stand-in for the vendor control library (not its code): the settings of a Word paragraph.
namespace Infragistics.Documents.Word
{
	public class ParagraphProperties
	{
		public ParagraphAlignment? Alignment { get; set; }
		/// <summary>The bullet or numbering level the paragraph belongs to (null: none).</summary>
		public BulletLevelProperties BulletLevel { get; set; }
	}
}
