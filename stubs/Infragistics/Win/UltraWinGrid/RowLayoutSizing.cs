// Stand-in for the vendor control library (not its code): which way row layout cells and labels can be sized.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowLayoutSizing
	{
		None,
		Horizontal,
		Vertical,
		Both
	}
}
