// Stand-in for the vendor control library (not its code): where an Office navigation bar item's text sits relative to its image.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public enum TextPlacement
	{
		Default,
		TextOnly,
		ImageOnly,
		ImageAboveText,
		TextAboveImage,
		TextToLeftOfImage,
		TextToRightOfImage,
	}
}
