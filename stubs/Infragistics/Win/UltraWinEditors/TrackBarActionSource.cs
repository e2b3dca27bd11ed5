// Stand-in for the vendor control library (not its code): what moved a track bar's value.
namespace Infragistics.Win.UltraWinEditors
{
	public enum TrackBarActionSource
	{
		Code,
		Keyboard,
		MouseClick,
		MouseDrag,
		IncrementButton,
		DecrementButton,
		MinButton,
		MaxButton
	}
}
