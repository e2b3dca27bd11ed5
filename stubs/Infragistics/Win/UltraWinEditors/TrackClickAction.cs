// Stand-in for the vendor control library (not its code): what a click on a track bar's track does.
namespace Infragistics.Win.UltraWinEditors
{
	public enum TrackClickAction
	{
		Default,
		// 141's VB sample sets 1 where its C# twin names MoveToPosition.
		MoveToPosition = 1,
		None,
		SmallChange,
		LargeChange,
		SnapToMouse,
		JumpTo,
		MoveToMousePosition,
		SnapToThumb
	}
}
