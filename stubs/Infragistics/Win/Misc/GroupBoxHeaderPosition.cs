// Stand-in for the vendor control library (not its code): where a group box shows its header.
namespace Infragistics.Win.Misc
{
	public enum GroupBoxHeaderPosition
	{
		Default,
		TopInsideBorder,
		TopOnBorder,
		TopOutsideBorder,
		TopRight,
		Right,
		BottomInsideBorder,
		BottomOnBorder,
		BottomOutsideBorder,
		TopInBorder,
		Top
	}
}
