// Stand-in for the vendor control library (not its code): where an anchored picture sits down.
namespace Infragistics.Documents.Word
{
	public enum AnchorVerticalAlignment
	{
		Top,
		Center,
		Bottom
	}
}
