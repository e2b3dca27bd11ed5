// Stand-in for the vendor control library (not its code): where an image sits beside the text of an exported cell.
namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	public enum TextPlacement
	{
		LeftImageAndRightText,
		RightImageAndLeftText,
		TopImageAndBottomText,
		BottomImageAndTopText
	}
}
