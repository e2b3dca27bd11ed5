// Stand-in for the vendor control library (not its code): how a popup menu tool shows its tools.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum PopupStyle
	{
		Menu,
		Toolbar,
	}
}
