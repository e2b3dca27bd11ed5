// Stand-in for the vendor control library (not its code): how a tool shows its child tools.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public enum ChildToolDisplayStyle
	{
		Default,
		DrillDown,
		FlyOut,
		Explicit,
		ColorWell,
	}
}
