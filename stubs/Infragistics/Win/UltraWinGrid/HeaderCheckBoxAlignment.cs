// Stand-in for the vendor control library (not its code): where a column header puts its check box.
namespace Infragistics.Win.UltraWinGrid
{
	public enum HeaderCheckBoxAlignment
	{
		Default,
		Left,
		Right,
		Center,
		Top,
		Bottom
	}
}
