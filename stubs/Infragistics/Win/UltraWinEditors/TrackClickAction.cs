// Stand-in for the vendor control library (not its code): what a click on a track bar's track does.
namespace Infragistics.Win.UltraWinEditors
{
	public enum TrackClickAction
	{
		Default,
		None,
		SmallChange,
		LargeChange,
		SnapToMouse,
		JumpTo,
		MoveToMousePosition,
		MoveToPosition,
		SnapToThumb
	}
}
