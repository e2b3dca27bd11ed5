// Stand-in for the vendor control library (not its code): what moved a track bar's value. The first five keep the numbers 141's VB sample compares with (its C# twin names them: the increment and decrement buttons are 0 and 1, a click on the track is 4).
namespace Infragistics.Win.UltraWinEditors
{
	public enum TrackBarActionSource
	{
		IncrementButton,
		DecrementButton,
		MinButton,
		MaxButton,
		MouseClickOnTrack,
		MouseDrag,
		Keyboard,
		Code,
		MouseClick = MouseClickOnTrack,
		// The names 390's C# sample uses: a step up or down (button or key), and a move by the mouse.
		DirectionUp = IncrementButton,
		DirectionDown = DecrementButton,
		DraggedByUser = MouseClickOnTrack
	}
}
