// Stand-in for the vendor control library (not its code): where an image sits beside the text of a written cell.
namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	public enum TextPlacement
	{
		ImageLeftOfText,
		TextLeftOfImage,
		ImageAboveText,
		TextAboveImage
	}
}
