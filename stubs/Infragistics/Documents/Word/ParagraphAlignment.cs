// Stand-in for the vendor control library (not its code): the alignment of a Word paragraph.
namespace Infragistics.Documents.Word
{
	public enum ParagraphAlignment
	{
		Left,
		Center,
		Right
	}
}
