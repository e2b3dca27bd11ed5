// Stand-in for the vendor control library (not its code): the actions a radial menu's keys can perform.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public enum UltraRadialMenuAction
	{
		NextItem,
		PreviousItem,
		IncrementNumericGauge,
		DecrementNumericGauge,
		ClickCurrentItem,
		DrillDown,
		NavigateBack,
		Collapse,
		Close,
		ToggleExpansion,
	}
}
