// Stand-in for the vendor control library (not its code): the form edge a toolbars dock area sits on.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum DockedPosition
	{
		Top,
		Bottom,
		Left,
		Right,
	}
}
