// Stand-in for the vendor control library (not its code): where a tool's child tools are placed from.
namespace Infragistics.Win.UltraWinRadialMenu
{
	public enum ChildToolRelativeOrigin
	{
		Default,
		CenterButtonPoint,
		ParentWedge,
		ParentTool,
		ParentToolToGo,
	}
}
