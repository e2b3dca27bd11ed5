// Stand-in for the vendor control library (not its code): whether a list bar stacks its groups vertically or lays them out horizontally.
namespace Infragistics.Win.UltraWinListBar
{
	public enum Orientation
	{
		Vertical,
		Horizontal
	}
}
