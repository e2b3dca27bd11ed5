// Stand-in for the vendor control library (not its code): where an item's text sits next to its image.
namespace Infragistics.Win.UltraWinListView
{
	public enum TextAreaAlignment
	{
		Default,
		Right,
		Bottom,
	}
}
