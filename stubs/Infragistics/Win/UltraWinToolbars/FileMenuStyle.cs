// Stand-in for the vendor control library (not its code): which application menu a ribbon shows.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum FileMenuStyle
	{
		Default,
		ApplicationMenu,
		ApplicationMenu2010
	}
}
