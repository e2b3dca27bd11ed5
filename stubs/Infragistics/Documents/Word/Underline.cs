// Stand-in for the vendor control library (not its code): the underline of a Word font (any value but None underlines).
namespace Infragistics.Documents.Word
{
	public enum Underline
	{
		None
	}
}
