// Stand-in for the vendor control library (not its code): where a tile shows its header.
namespace Infragistics.Win.Misc
{
	public enum TileHeaderPosition
	{
		Default,
		Top,
		Bottom,
		Left,
		Right
	}
}
