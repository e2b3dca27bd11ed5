// Stand-in for the vendor control library (not its code): where the quick access toolbar is shown.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum QuickAccessToolbarLocation
	{
		AboveRibbon,
		BelowRibbon,
	}
}
