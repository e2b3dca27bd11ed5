// Stand-in for the vendor control library (not its code): the kinds of pieces an HTML reader returns.
namespace Infragistics.Documents.Reports.HTML
{
	public enum ElementType
	{
		Unknown,
		StartTag,
		EndTag,
		Content,
		Entity,
		Whitespace
	}
}
