// Stand-in for the vendor control library (not its code): how a state button shows its state on a menu.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum StateButtonMenuDisplayStyle
	{
		DisplayToolImage,
		DisplayCheckmark
	}
}
