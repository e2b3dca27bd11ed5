// Stand-in for the vendor control library (not its code): where column headers are shown.
namespace Infragistics.Win.UltraWinGrid
{
	public enum HeaderPlacement
	{
		Default,
		FixedOnTop,
		OncePerRowIsland
	}
}
