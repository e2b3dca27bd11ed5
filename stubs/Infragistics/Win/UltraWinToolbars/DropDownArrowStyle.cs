// Stand-in for the vendor control library (not its code): how a drop-down tool shows its arrow.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum DropDownArrowStyle
	{
		Default,
		Standard,
		Segmented,
		None
	}
}
