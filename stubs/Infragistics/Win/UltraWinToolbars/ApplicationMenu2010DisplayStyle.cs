// Stand-in for the vendor control library (not its code): the look of the ribbon's application menu.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum ApplicationMenu2010DisplayStyle
	{
		Default,
		Office2010,
	}
}
