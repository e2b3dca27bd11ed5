// Stand-in for the vendor control library (not its code): the look of toolbars and menus.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum ToolbarStyle
	{
		Default,
		Office2003,
		Office2007,
		Office2010,
		Office2013,
		ScenicRibbon,
		WindowsVista,
		OfficeXP,
		VisualStudio2005,
	}
}
