// Stand-in for the vendor control library (not its code): what a click on the radial menu's center button did.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public enum CenterButtonClickAction
	{
		None,
		MenuExpanded,
		Collapse,
		NavigatedBack,
	}
}
