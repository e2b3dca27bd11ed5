// Stand-in for the vendor control library (not its code): where a drop-down opens relative to a rectangle.
namespace Infragistics.Win
{
	public enum DropDownPosition
	{
		Default,
		BelowExclusionRect
	}
}
