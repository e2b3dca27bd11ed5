// Stand-in for the vendor control library (not its code): whether a ribbon group lays its tools out in columns or rows.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum RibbonGroupToolLayoutDirection
	{
		Vertical,
		Horizontal
	}
}
