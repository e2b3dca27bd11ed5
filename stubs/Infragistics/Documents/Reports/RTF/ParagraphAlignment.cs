// Stand-in for the vendor control library (not its code): the alignment of an RTF paragraph.
namespace Infragistics.Documents.Reports.RTF
{
	public enum ParagraphAlignment
	{
		Left,
		Right,
		Center,
		Justify,
		Distributed
	}
}
