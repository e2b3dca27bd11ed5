// Stand-in for the vendor control library (not its code): where an anchored picture sits across.
namespace Infragistics.Documents.Word
{
	public enum AnchorHorizontalAlignment
	{
		Left,
		Center,
		Right
	}
}
