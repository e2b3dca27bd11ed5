// Stand-in for the vendor control library (not its code): what a left click does in customize mode.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum LeftClickInCustomizeModeBehavior
	{
		AllowDragging,
	}
}
