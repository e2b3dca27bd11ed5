// Stand-in for the vendor control library (not its code): where a merged cell draws its content.
namespace Infragistics.Win.UltraWinGrid
{
	public enum MergedCellContentArea
	{
		Default,
		VirtualRect,
		VisibleRect,
	}
}
