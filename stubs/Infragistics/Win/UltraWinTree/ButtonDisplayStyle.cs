// Stand-in for the vendor control library (not its code): when the buttons of a tree cell's editor show.
namespace Infragistics.Win.UltraWinTree
{
	public enum ButtonDisplayStyle
	{
		Default,
		Always,
	}
}
