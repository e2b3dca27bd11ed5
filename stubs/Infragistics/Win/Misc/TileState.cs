// Stand-in for the vendor control library (not its code): the size states of a tile in a tile panel.
namespace Infragistics.Win.Misc
{
	public enum TileState
	{
		Normal,
		Large,
		Small,
		Maximized
	}
}
