// Stand-in for the vendor control library (not its code): where a layout item sits in its cell.
namespace Infragistics.Win.Layout
{
	public enum AnchorType
	{
		Center,
		North,
		NorthEast,
		East,
		SouthEast,
		South,
		SouthWest,
		West,
		NorthWest,
	}
}
