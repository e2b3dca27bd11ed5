// Stand-in for the vendor control library (not its code): a column scroll region of the grid.
namespace Infragistics.Win.UltraWinGrid
{
	public class ColScrollRegion
	{
	}
}
