// Stand-in for the vendor control library (not its code): the overall look of a tree.
namespace Infragistics.Win.UltraWinTree
{
	public enum UltraTreeDisplayStyle
	{
		Standard,
		WindowsVista,
		Windows7,
	}
}
