// Stand-in for the vendor control library (not its code): the ids of the radial menu's events.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public enum RadialMenuEventIds
	{
		ToolClick,
		ListToolSelectedValueChanged,
		ListToolSelectedValueCommitted,
		ToolCheckedChanging,
		ToolCheckedChanged,
		ToolValueChanged,
		CenterButtonClick,
	}
}
