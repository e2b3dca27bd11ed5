// Stand-in for the vendor control library (not its code): when the grid creates its row objects.
namespace Infragistics.Win.UltraWinGrid
{
	public enum LoadStyle
	{
		PreloadRows,
		LoadOnDemand,
	}
}
