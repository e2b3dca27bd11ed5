// Stand-in for the vendor control library (not its code): how the grid shows bands.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ViewStyleBand
	{
		Vertical,
		Horizontal,
		OutlookGroupBy,
	}
}
